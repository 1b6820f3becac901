''' <summary>
''' Windows Forms front end for a scanner ActiveX control, AxScanner1, which holds all scan, view,
''' page and OCR settings while the form only reads its own controls and pushes values into it.
''' Form1_Load fills the option lists. scanButton_Click turns the current choices into control
''' properties and then scans. Later handlers rotate, zoom, move, delete or select pages on the
''' scanned result. button1_Click configures OCR and saves a searchable PDF, with the OCRRecognized
''' event driving the progress bar. Several lists are decoded by position, so the order of their
''' Items.Add calls is part of the contract.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Order matters: scanButton_Click maps index 0, 1, 2, 3 to 96, 200, 300, 600 by position,
        ' so a reordered or inserted entry changes the DPI sent.
        dPIComboBox.Items.Add("Onscreen Viewing 96dpi")
        dPIComboBox.Items.Add("Fax 200dpi")
        dPIComboBox.Items.Add("OCR Text 300dpi")
        dPIComboBox.Items.Add("Laser Print Fine 600dpi")
        dPIComboBox.SelectedIndex = 0

        ' The selected index is passed unchanged as TIFCompression in button1_Click, so LZW sends
        ' 0 and None sends 4.
        tiffCompressionComboBox.Items.Add("LZW")
        tiffCompressionComboBox.Items.Add("CITT3")
        tiffCompressionComboBox.Items.Add("CITT4")
        tiffCompressionComboBox.Items.Add("RLE")
        tiffCompressionComboBox.Items.Add("None")
        tiffCompressionComboBox.SelectedIndex = 0

        ' scanButton_Click sends index minus one, so Default sends -1, Gray Color 0, Black & White
        ' 1 and True Color 2.
        pixelTypeComboBox.Items.Add("Default")
        pixelTypeComboBox.Items.Add("Gray Color")
        pixelTypeComboBox.Items.Add("Black & White Color")
        pixelTypeComboBox.Items.Add("True Color")
        pixelTypeComboBox.SelectedIndex = 0

        ' Sources are added in the control's own index order, so the combo index can be handed
        ' straight back to SelectImageSourceByIndex. With zero sources the loop adds nothing and
        ' no item is selected.
        Dim sourceCount As Integer = AxScanner1.GetNumImageSources()
        For i As Integer = 0 To sourceCount - 1
            imageSourceComboBox.Items.Add(AxScanner1.GetImageSourceName(CShort(i)))
        Next

        If sourceCount > 0 Then
            imageSourceComboBox.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Checked means the whole area, and scanButton_Click then ignores these four fields, so they
    ''' are disabled to show that.
    ''' </summary>
    Private Sub captureAreaCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles captureAreaCheckBox.CheckedChanged
        If (captureAreaCheckBox.Checked = True) Then
            captureLeft.Enabled = False
            captureTop.Enabled = False
            captureWidth.Enabled = False
            captureHeight.Enabled = False
        Else
            captureLeft.Enabled = True
            captureTop.Enabled = True
            captureWidth.Enabled = True
            captureHeight.Enabled = True
        End If
    End Sub

    Private Sub trackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trackBar1.Scroll
        ' Rotation is applied on every scroll step using the track bar's current value, not only
        ' when the thumb is released.
        AxScanner1.RotateAt(trackBar1.Value)
    End Sub

    Private Sub scanButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles scanButton.Click
        ' Manual mode uses the source picked in the combo box. Otherwise the control picks a
        ' source, and a False result ends the click with no settings changed and no scan.
        If (manualRadioButton.Checked = True) Then
            AxScanner1.SelectImageSourceByIndex(CShort(imageSourceComboBox.SelectedIndex))
        Else
            If (AxScanner1.SelectImageSource() = False) Then
                Return
            End If
        End If
        AxScanner1.DuplexEnabled = enableDuplex.Checked
        AxScanner1.FeederEnabled = enableFeeder.Checked

        ' An index outside 0 to 3 leaves the control's previous DPI in place.
        Select Case dPIComboBox.SelectedIndex
            Case 0
                AxScanner1.DPI = 96
            Case 1
                AxScanner1.DPI = 200
            Case 2
                AxScanner1.DPI = 300
            Case 3
                AxScanner1.DPI = 600
        End Select

        ' Example: True Color at index 3 gives CShort(3 - 1) = 2.
        AxScanner1.PixelType = CShort(pixelTypeComboBox.SelectedIndex - 1)

        ' Unchecked means a custom area from the four fields. Checked sends all zeros, the same
        ' full-area form OCRSetRect uses below.
        If (captureAreaCheckBox.Checked = False) Then
            AxScanner1.SetCaptureArea(captureLeft.Value, captureTop.Value, captureWidth.Value, captureHeight.Value)
        Else
            AxScanner1.SetCaptureArea(0, 0, 0, 0)
        End If

        ' Scan runs last, after every setting above is on the control.
        AxScanner1.Scan()
    End Sub

    Private Sub rotate90Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rotate90Button.Click
        AxScanner1.Rotate90()

    End Sub

    Private Sub rotate180Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rotate180Button.Click
        AxScanner1.Rotate180()
    End Sub

    Private Sub rotate270Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rotate270Button.Click
        AxScanner1.Rotate270()
    End Sub

    ''' <summary>
    ''' The zoom buttons set View codes 1 to 7 in order, the user-defined size uses 8, fit 9 and
    ''' ratio 10. Each button hands focus back to the control.
    ''' </summary>
    Private Sub zoom25Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zoom25Button.Click
        AxScanner1.View = 1
        Me.AxScanner1.Focus()
    End Sub

    Private Sub zoom33Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zoom33Button.Click
        AxScanner1.View = 2
        Me.AxScanner1.Focus()
    End Sub

    Private Sub zoom50Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zoom50Button.Click
        AxScanner1.View = 3
        Me.AxScanner1.Focus()
    End Sub

    Private Sub zoom75Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zoom75Button.Click
        AxScanner1.View = 4
        Me.AxScanner1.Focus()
    End Sub

    Private Sub zoom100Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zoom100Button.Click
        AxScanner1.View = 5
        Me.AxScanner1.Focus()
    End Sub

    Private Sub zoom150Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zoom150Button.Click
        AxScanner1.View = 6
        Me.AxScanner1.Focus()
    End Sub

    Private Sub zoom200Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zoom200Button.Click
        AxScanner1.View = 7
        Me.AxScanner1.Focus()
    End Sub

    Private Sub fitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fitButton.Click
        AxScanner1.View = 9
        Me.AxScanner1.Focus()
    End Sub

    Private Sub ratioButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ratioButton.Click
        AxScanner1.View = 10
        Me.AxScanner1.Focus()
    End Sub

    Private Sub userDefineNumericUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles userDefineNumericUpDown.ValueChanged
        ' Value changes made before the control has a window handle are ignored, so setting this
        ' value early does nothing to the view.
        If (AxScanner1.IsHandleCreated) Then
            AxScanner1.View = 8
            ' The percentage becomes a factor, e.g. 150 gives 1.5.
            AxScanner1.ViewSize = userDefineNumericUpDown.Value / 100
        End If
    End Sub

    Private Sub leftLocation_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles leftLocation.ValueChanged
        RefreshFileLocation()
    End Sub

    ''' <summary>
    ''' Both coordinates are read on every call, so a change to either one pushes both.
    ''' Convert.ToInt32 rounds the decimal value, and Redraw then repaints.
    ''' </summary>
    Private Sub RefreshFileLocation()
        AxScanner1.FileLeft = Convert.ToInt32(leftLocation.Value)
        AxScanner1.FileTop = Convert.ToInt32(topLocation.Value)
        AxScanner1.Redraw()
    End Sub

    Private Sub topLocation_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles topLocation.ValueChanged
        RefreshFileLocation()
    End Sub

    Private Sub updateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updateButton.Click
        AxScanner1.ApplyChange()
    End Sub

    Private Sub deleteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deleteButton.Click
        ' The active page is deleted and the view goes to page 1, so the label shows a valid page
        ' afterwards.
        AxScanner1.DeletePage(AxScanner1.GetActivePageNo())
        AxScanner1.SetActivePageNo(1)
        RefreshPageNo()
    End Sub

    Private Sub RefreshPageNo()
        ' The label's Tag holds the format string, with {0} as the page total and {1} as the
        ' active page.
        totalPageLabel.Text = String.Format(totalPageLabel.Tag, AxScanner1.TotalPage.ToString(), AxScanner1.GetActivePageNo().ToString())
    End Sub

    Private Sub goToPageButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles goToPageButton.Click
        ' Convert.ToInt16 rounds the decimal value and throws OverflowException above 32767.
        AxScanner1.SetActivePageNo(Convert.ToInt16(pageNumericUpDown.Value))
        RefreshPageNo()
    End Sub

    Private Sub button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button1.Click
        ' Reset here, then OCRRecognized raises it as recognition proceeds.
        progressBar1.Value = 0
        ' An unassigned VB Integer starts at 0, so if no language or mode option is checked, 0 is
        ' used.
        Dim iLanguage As Integer
        Dim iMode As Integer

        If (optlang1.Checked = True) Then
            iLanguage = 0
        ElseIf (optlang2.Checked = True) Then
            iLanguage = 1
        ElseIf (optlang3.Checked = True) Then
            iLanguage = 2
        ElseIf (optlang4.Checked = True) Then
            iLanguage = 3
        ElseIf (optlang5.Checked = True) Then
            iLanguage = 4
        ElseIf (optlang6.Checked = True) Then
            iLanguage = 5
        ElseIf (optlang7.Checked = True) Then
            iLanguage = 6
        End If

        If (optmode1.Checked = True) Then
            iMode = 0
        ElseIf (optmode2.Checked = True) Then
            iMode = 1
        ElseIf (optmode3.Checked = True) Then
            iMode = 2
        ElseIf (optmode4.Checked = True) Then
            iMode = 3
        ElseIf (optmode5.Checked = True) Then
            iMode = 4
        ElseIf (optmode6.Checked = True) Then
            iMode = 5
        End If

        ' If no filter option is checked, the control keeps its previous filter.
        If (optfilter1.Checked = True) Then
            AxScanner1.OCRCharFilter = ""
        ElseIf (optfilter2.Checked = True) Then
            AxScanner1.OCRCharFilter = "0123456789"
        ElseIf (optfilter3.Checked = True) Then
            AxScanner1.OCRCharFilter = "ABCDEFGHIJKLMNOPQRSTUVWXYZ"
        ElseIf (optfilter4.Checked = True) Then
            AxScanner1.OCRCharFilter = "abcdefghijklmnopqrstuvwxyz"
        ElseIf (optfilter5.Checked = True) Then
            AxScanner1.OCRCharFilter = ". 0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz"
        End If
        AxScanner1.OCRRecognizeMode = CShort(iMode)

        If (chkfullpage.Checked = True) Then
            ' All zeros selects the full page. Otherwise the zone comes from the four text boxes.
            AxScanner1.OCRSetRect(0, 0, 0, 0)
        Else
            ' Text that is not a whole number from -32768 to 32767 is refused.
            Dim zone(3) As Short
            ' AndAlso stops at the first failed parse, so one bad field is enough to refuse.
            If Not (Short.TryParse(txtocrleft.Text, zone(0)) AndAlso Short.TryParse(txtocrtop.Text, zone(1)) AndAlso _
             Short.TryParse(txtocrwidth.Text, zone(2)) AndAlso Short.TryParse(txtocrheight.Text, zone(3))) Then
                MessageBox.Show("Zone values must be whole numbers")
                ' Returning here skips the save, but the filter and recognize mode set above
                ' remain on the control.
                Return
            End If
            AxScanner1.OCRSetRect(zone(0), zone(1), zone(2), zone(3))
        End If

        'Set tiff compression type
        AxScanner1.TIFCompression = CShort(tiffCompressionComboBox.SelectedIndex)

        'Set PDF JPEG Compression
        If (checkBox1.Checked = True) Then
            ' The flag is set before the quality is parsed, so a refused quality still leaves JPEG
            ' compression switched on.
            AxScanner1.PDFUseJPEGCompression = True
            ' The label gives 0 to 100, but only Int16 conversion limits this value. Non-numeric
            ' text is refused.
            Dim quality As Short
            ' TryParse rejects text such as "80%" or "7.5". Values like -5 or 500 pass.
            If Not Short.TryParse(textBox1.Text, quality) Then
                MessageBox.Show("Quality must be a whole number")
                Return
            End If
            AxScanner1.PDFJPEGQuality = quality
        Else
            AxScanner1.PDFUseJPEGCompression = False
        End If

        ' The filter is set on each click, so only PDF files are offered.
        saveFileDialog1.Filter = "PDF File (*.pdf)|*.pdf"
        If (saveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            ' Only a return value of 1 counts as success. Any other value is reported as a
            ' failure, and cancelling the dialog shows no message.
            If (AxScanner1.OCR2SearchableMultipagePDF(saveFileDialog1.FileName, CShort(iLanguage), "dictfiles") = 1) Then
                MessageBox.Show("Save completed")
            Else
                MessageBox.Show("Save failed")
            End If
        End If
    End Sub

    Private Sub brightnessButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles brightnessButton.Click
        ' Each image adjustment is sent only when its button is clicked, not while its control
        ' changes.
        AxScanner1.Brightness = brightness.Value
    End Sub

    Private Sub contrastButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles contrastButton.Click
        AxScanner1.Contrast = contrast.Value
    End Sub

    Private Sub saturationButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saturationButton.Click
        AxScanner1.Saturation = saturation.Value
    End Sub

    Private Sub hueButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hueButton.Click
        AxScanner1.Hue = hue.Value
    End Sub

    Private Sub gammaButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gammaButton.Click
        AxScanner1.Gamma = gamma.Value
    End Sub

    Private Sub AxScanner1_OCRRecognized(ByVal sender As System.Object, ByVal e As AxSCANNERLib._DScannerEvents_OCRRecognizedEvent) Handles AxScanner1.OCRRecognized
        ' The percent is written directly, and a value outside the progress bar's Minimum to
        ' Maximum makes the setter throw ArgumentOutOfRangeException.
        progressBar1.Value = e.percent
    End Sub

    Private Sub chkfullpage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkfullpage.CheckedChanged
        ' Full page sends a zero rectangle, so the zone fields are disabled while it is checked.
        If (chkfullpage.Checked = True) Then
            txtocrleft.Enabled = False
            txtocrtop.Enabled = False
            txtocrwidth.Enabled = False
            txtocrheight.Enabled = False
        Else
            txtocrleft.Enabled = True
            txtocrtop.Enabled = True
            txtocrwidth.Enabled = True
            txtocrheight.Enabled = True
        End If
    End Sub
End Class
