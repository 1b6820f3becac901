''' <summary>
''' Tests that drive Form1's OCR button end to end: each builds a Harness whose one source,
''' "Feeder", holds pages of drawn words, scans them, saves through the real save dialog, and reads
''' the PDF's text back with pdftotext. SavePdf queues the dialog replies before it clicks, because
''' the click waits inside the modal save dialog and the message box after it. All tests share one
''' file, out.pdf in Output, which SavePdf deletes first, so a missing file means that save failed.
''' </summary>
Public Class OcrTests
    ' The save dialog goes back to the last folder it saved in, so that folder outlives each test.
    Private Shared ReadOnly Output As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "WindowsApplication1.Tests")).FullName

    ''' <summary>Scans the sides at 300 dpi, as drawn.</summary>
    Private Shared Function Scanned(ByVal ParamArray sides() As Bitmap) As Harness
        Dim h As New Harness()
        h.AddSource("Feeder", 300, sides)
        h.Open()
        ' The dpi and pixel type are indexes into the form's lists, not values. With feeder and
        ' duplex both on, every side in the source becomes a page, in file order.
        h.Scan(feeder:=True, duplex:=True, dpi:=2)
        Return h
    End Function

    ''' <summary>Clicks the OCR button, saves as a user would and answers the message; the PDF's words.</summary>
    Private Shared Function SavePdf(ByVal h As Harness) As String
        Dim pdf As String = Path.Combine(Output, "out.pdf")
        File.Delete(pdf)
        ' The harness timer answers the save dialog first and then the message box, whose text it
        ' keeps in h.Message.
        h.Answer(h.SaveAs(pdf), h.Press("OK"))
        h.Click("button1")
        ' The file was deleted above, so a file here can only come from this save; Nothing tells
        ' the test that nothing was written.
        If Not File.Exists(pdf) Then Return Nothing
        Using reader As Process = Process.Start(New ProcessStartInfo("pdftotext", """" & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            ' Splitting on spaces, newlines and form feeds and then joining gives a single spaced
            ' line, so two pages read as "APPLE 123 MANGO 456".
            Return String.Join(" ", reader.StandardOutput.ReadToEnd().Split(New Char() {" "c, ControlChars.Lf, ControlChars.FormFeed}, StringSplitOptions.RemoveEmptyEntries))
        End Using
    End Function

    <Fact>
    Public Sub SavesEveryPagesWordsInOrderAndFillsTheProgressBar()
        Using h As Harness = Scanned(Harness.Words("APPLE 123"), Harness.Words("MANGO 456"))
            Dim text As String = SavePdf(h)
            Assert.Equal("Save completed", h.Message)
            Assert.Equal("APPLE 123 MANGO 456", text)
            ' Only the control's last progress event, raised after the PDF is copied, reports 100.
            Assert.Equal(100, h.Find(Of ProgressBar)("progressBar1").Value)
        End Using
    End Sub

    <Fact>
    Public Sub NumericFilterDropsTheLetters()
        Using h As Harness = Scanned(Harness.Words("APPLE 123"))
            h.Find(Of RadioButton)("optfilter2").Checked = True
            Dim text As String = SavePdf(h)
            Assert.Contains("123", text)
            Assert.DoesNotMatch("[A-Za-z]", text)
        End Using
    End Sub

    <Fact>
    Public Sub UncheckedFullPageEnablesTheZoneThatLeavesOutTextOutsideIt()
        Using h As Harness = Scanned(Harness.Words("APPLE 123", "MANGO 456"))
            h.Find(Of CheckBox)("chkfullpage").Checked = False
            Dim zone() As String = {"txtocrleft", "txtocrtop", "txtocrwidth", "txtocrheight"}
            Dim values() As String = {"40", "40", "600", "100"}
            For i As Integer = 0 To 3
                Assert.True(h.Find(Of TextBox)(zone(i)).Enabled)
                h.Find(Of TextBox)(zone(i)).Text = values(i)
            Next
            Dim text As String = SavePdf(h)
            Assert.Equal("APPLE 123", text)
            ' A zone box that holds no whole number is refused before the save dialog.
            h.Find(Of TextBox)("txtocrwidth").Text = "6OO"
            h.Answer(h.Press("OK"))
            h.Click("button1")
            Assert.Equal("Zone values must be whole numbers", h.Message)
        End Using
    End Sub

    <Fact>
    Public Sub PagesScannedAtAnotherDpiKeepTheirSizeWithOrWithoutJpegCompression()
        Using h As Harness = Scanned(Harness.Words("APPLE 123"))
            ' This scan adds one page, the front of the first file, at another DPI, so the buffer
            ' holds the same words twice.
            h.Scan(feeder:=False, duplex:=False, dpi:=3)
            For Each jpeg As Boolean In {False, True}
                h.Find(Of CheckBox)("checkBox1").Checked = jpeg
                Assert.Equal("APPLE 123 APPLE 123", SavePdf(h))
                Using info As Process = Process.Start(New ProcessStartInfo("pdfinfo", "-f 1 -l 2 """ & Path.Combine(Output, "out.pdf") & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                    Dim sizes() As String = info.StandardOutput.ReadToEnd().Split(ControlChars.Lf).Where(Function(l) l.StartsWith("Page ") AndAlso l.Contains(" size:")).Select(Function(l) l.Substring(l.IndexOf(":"c))).ToArray()
                    Assert.Equal(2, sizes.Length)
                    ' The pages match in size because each page image carries its own resolution,
                    ' which the engine uses to size the PDF page.
                    Assert.Equal(sizes(0), sizes(1))
                End Using
            Next
            ' A quality that is not a whole number is refused before the save dialog.
            h.Find(Of TextBox)("textBox1").Text = "80%"
            h.Answer(h.Press("OK"))
            h.Click("button1")
            Assert.Equal("Quality must be a whole number", h.Message)
        End Using
    End Sub

    <Fact>
    Public Sub TheLanguageChosenIsTheOneTheEngineLoads()
        ' The form names "dictfiles", beside the program, as the folder of language data; here it holds
        ' German alone.
        Dim dictionary As String = Directory.CreateDirectory("dictfiles").FullName
        Try
            File.Copy("/usr/share/tesseract-ocr/5/tessdata/deu.traineddata", Path.Combine(dictionary, "deu.traineddata"))
            Using h As Harness = Scanned(Harness.Words("APPLE 123"))
                h.Find(Of RadioButton)("optlang2").Checked = True
                Assert.Equal("APPLE 123", SavePdf(h))
                Assert.Equal("Save completed", h.Message)
                h.Find(Of RadioButton)("optlang1").Checked = True
                ' The engine is pointed at dictfiles, which holds no English data, so it fails and
                ' writes no file.
                Assert.Null(SavePdf(h))
                Assert.Equal("Save failed", h.Message)
            End Using
        Finally
            Directory.Delete(dictionary, True)
        End Try
    End Sub

    <Fact>
    Public Sub AnEmptyBufferFailsToSave()
        Using h As New Harness()
            h.Open()
            ' Nothing was scanned, so the control's PDF call returns 0 before it starts the
            ' engine.
            Assert.Null(SavePdf(h))
            Assert.Equal("Save failed", h.Message)
        End Using
    End Sub
End Class
