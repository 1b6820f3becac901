' Stand-in for the scanner ActiveX control that Form1 hosts, and for the scanner behind it: there is
' no COM and no TWAIN here, so this is a plain Windows Forms control with only the members Form1
' calls. Each subfolder of the folder that the environment variable SCANNER_SOURCES names is an
' image source; its image files, in name order, are the sides of the sheets it scans. The control
' holds the scanned pages, shows and edits the active one with System.Drawing, and hands OCR on to
' Debian's tesseract-ocr. OCRRecognizeMode and TIFCompression are only kept: the engine here has one
' mode, and the PDF's page images are JPEG or lossless only.
Public Class AxScanner
    Inherits Control
    Implements ISupportInitialize

    Private Shared ReadOnly ImageExtensions() As String = {".bmp", ".gif", ".jpg", ".jpeg", ".png", ".tif", ".tiff"}
    ' Zoom of View 1 to 7.
    Private Shared ReadOnly ViewScales() As Double = {0.25, 0.33, 0.5, 0.75, 1, 1.5, 2}
    ' The form's languages in order: English, German, Fraktur, Italian, Dutch, Portuguese, Spanish.
    Private Shared ReadOnly Languages() As String = {"eng", "deu", "frk", "ita", "nld", "por", "spa"}

    Public Event OCRRecognized(ByVal sender As Object, ByVal e As _DScannerEvents_OCRRecognizedEvent)

    Public Property OcxState As AxHost.State
    Public Property DuplexEnabled As Boolean
    Public Property FeederEnabled As Boolean
    Public Property DPI As Short = 96
    Public Property PixelType As Short = -1
    Public Property FileLeft As Integer
    Public Property FileTop As Integer
    Public Property OCRCharFilter As String = ""
    Public Property OCRRecognizeMode As Short
    Public Property TIFCompression As Short
    Public Property PDFUseJPEGCompression As Boolean
    Public Property PDFJPEGQuality As Short = 80

    Private source As String
    Private captureArea As RectangleF
    Private ocrZone As Rectangle
    Private ReadOnly pages As New List(Of Bitmap)
    Private activeIndex As Integer = -1
    ' The active page as it is being edited, and the edits, which start from neutral on each page.
    Private viewImage As Bitmap
    Private quarterTurns As Integer
    Private angle As Double
    Private brightnessValue As Double
    Private contrastValue As Double = 1
    Private saturationValue As Double = 1
    Private hueValue As Double
    Private gammaValue As Double = 1
    Private viewMode As Integer = 5
    Private viewSizeValue As Double = 1

    Public Sub New()
        DoubleBuffered = True
        BackColor = SystemColors.AppWorkspace
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub

#Region "Image sources and scanning"

    Private Shared Function Sources() As String()
        Dim folder As String = Environment.GetEnvironmentVariable("SCANNER_SOURCES")
        If String.IsNullOrEmpty(folder) OrElse Not Directory.Exists(folder) Then Return New String() {}
        Dim found() As String = Directory.GetDirectories(folder)
        Array.Sort(found, StringComparer.Ordinal)
        Return found
    End Function

    Public Function GetNumImageSources() As Integer
        Return Sources().Length
    End Function

    Public Function GetImageSourceName(ByVal index As Short) As String
        Return Path.GetFileName(Sources()(index))
    End Function

    Public Sub SelectImageSourceByIndex(ByVal index As Short)
        Dim all() As String = Sources()
        source = If(index >= 0 AndAlso index < all.Length, all(index), Nothing)
    End Sub

    Public Function SelectImageSource() As Boolean
        Using dialog As New Form(), list As New ListBox(), ok As New Button(), cancel As New Button()
            dialog.Text = "Select Source"
            dialog.FormBorderStyle = FormBorderStyle.FixedDialog
            dialog.StartPosition = FormStartPosition.CenterParent
            dialog.ClientSize = New Size(276, 172)
            list.SetBounds(8, 8, 260, 124)
            For Each folder As String In Sources()
                list.Items.Add(Path.GetFileName(folder))
            Next
            If list.Items.Count > 0 Then list.SelectedIndex = 0
            ok.Text = "OK"
            ok.DialogResult = DialogResult.OK
            ok.SetBounds(112, 140, 75, 24)
            cancel.Text = "Cancel"
            cancel.DialogResult = DialogResult.Cancel
            cancel.SetBounds(193, 140, 75, 24)
            dialog.Controls.AddRange(New Control() {list, ok, cancel})
            dialog.AcceptButton = ok
            dialog.CancelButton = cancel
            If dialog.ShowDialog(Me) <> DialogResult.OK Then Return False
            SelectImageSourceByIndex(CShort(list.SelectedIndex))
            Return True
        End Using
    End Function

    ' Left, top, width and height in inches; all zero means the whole side.
    Public Sub SetCaptureArea(ByVal left As Double, ByVal top As Double, ByVal width As Double, ByVal height As Double)
        captureArea = New RectangleF(CSng(left), CSng(top), CSng(width), CSng(height))
    End Sub

    ' Files 1, 3, 5... are the sheets' fronts and 2, 4, 6... their backs. Without the feeder only
    ' the first sheet goes through, without duplex only its front side.
    Public Sub Scan()
        If source Is Nothing Then Return
        Dim files() As String = Directory.GetFiles(source).Where(Function(f) ImageExtensions.Contains(Path.GetExtension(f).ToLowerInvariant())).ToArray()
        Array.Sort(files, StringComparer.Ordinal)
        Dim firstNew As Integer = pages.Count
        For i As Integer = 0 To files.Length - 1
            If (i < 2 OrElse FeederEnabled) AndAlso (i Mod 2 = 0 OrElse DuplexEnabled) Then
                Dim side As Bitmap = ScanSide(files(i))
                If side IsNot Nothing Then pages.Add(side)
            End If
        Next
        If pages.Count > firstNew Then ShowPage(firstNew)
    End Sub

    Private Function ScanSide(ByVal file As String) As Bitmap
        Using original As New Bitmap(file)
            ' A file that holds no resolution of its own reads as 0 dpi under Mono; it is taken as 96.
            Dim fileDpi As New SizeF(If(original.HorizontalResolution > 0, original.HorizontalResolution, 96), If(original.VerticalResolution > 0, original.VerticalResolution, 96))
            Dim whole As New Rectangle(0, 0, CInt(original.Width * DPI / fileDpi.Width), CInt(original.Height * DPI / fileDpi.Height))
            Dim area As Rectangle = whole
            If captureArea <> RectangleF.Empty Then
                area = Rectangle.Intersect(whole, Rectangle.Round(New RectangleF(captureArea.X * DPI, captureArea.Y * DPI, captureArea.Width * DPI, captureArea.Height * DPI)))
            End If
            ' An area with no width or height, or off the side, scans nothing.
            If area.Width <= 0 OrElse area.Height <= 0 Then Return Nothing
            Dim side As New Bitmap(area.Width, area.Height, If(PixelType = 2, PixelFormat.Format24bppRgb, PixelFormat.Format32bppArgb))
            side.SetResolution(DPI, DPI)
            Using g As Graphics = Graphics.FromImage(side)
                g.InterpolationMode = InterpolationMode.HighQualityBicubic
                g.DrawImage(original, -area.X, -area.Y, whole.Width, whole.Height)
            End Using
            If PixelType = 0 OrElse PixelType = 1 Then
                MapPixels(side, Function(argb)
                                    Dim c As Color = Color.FromArgb(argb)
                                    Dim level As Integer = (299 * c.R + 587 * c.G + 114 * c.B) \ 1000
                                    If PixelType = 1 Then level = If(level < 128, 0, 255)
                                    Return Color.FromArgb(c.A, level, level, level).ToArgb()
                                End Function)
            End If
            Return side
        End Using
    End Function

    Private Shared Sub MapPixels(ByVal image As Bitmap, ByVal map As Func(Of Integer, Integer))
        Dim data As BitmapData = image.LockBits(New Rectangle(Point.Empty, image.Size), ImageLockMode.ReadWrite, PixelFormat.Format32bppArgb)
        Dim pixels(image.Width * image.Height - 1) As Integer
        Marshal.Copy(data.Scan0, pixels, 0, pixels.Length)
        For i As Integer = 0 To pixels.Length - 1
            pixels(i) = map(pixels(i))
        Next
        Marshal.Copy(pixels, 0, data.Scan0, pixels.Length)
        image.UnlockBits(data)
    End Sub

#End Region

#Region "Viewer and image edits"

    ' 1 to 7 zoom from 25% to 200%, 8 zooms by ViewSize, 9 fits the window, 10 fits it keeping the
    ' aspect ratio.
    Public WriteOnly Property View As Integer
        Set(ByVal value As Integer)
            viewMode = value
            Invalidate()
        End Set
    End Property

    Public WriteOnly Property ViewSize As Double
        Set(ByVal value As Double)
            viewSizeValue = value
            Invalidate()
        End Set
    End Property

    Public Sub Redraw()
        Invalidate()
    End Sub

    Public Sub Rotate90()
        quarterTurns = (quarterTurns + 1) Mod 4
        RebuildView()
    End Sub

    Public Sub Rotate180()
        quarterTurns = (quarterTurns + 2) Mod 4
        RebuildView()
    End Sub

    Public Sub Rotate270()
        quarterTurns = (quarterTurns + 3) Mod 4
        RebuildView()
    End Sub

    ' Turns the view by this angle from where the quarter turns left it; each call replaces the last.
    Public Sub RotateAt(ByVal degrees As Double)
        angle = degrees
        Invalidate()
    End Sub

    Public WriteOnly Property Brightness As Double
        Set(ByVal value As Double)
            brightnessValue = value
            RebuildView()
        End Set
    End Property

    Public WriteOnly Property Contrast As Double
        Set(ByVal value As Double)
            contrastValue = value
            RebuildView()
        End Set
    End Property

    Public WriteOnly Property Saturation As Double
        Set(ByVal value As Double)
            saturationValue = value
            RebuildView()
        End Set
    End Property

    Public WriteOnly Property Hue As Double
        Set(ByVal value As Double)
            hueValue = value
            RebuildView()
        End Set
    End Property

    Public WriteOnly Property Gamma As Double
        Set(ByVal value As Double)
            gammaValue = value
            RebuildView()
        End Set
    End Property

    Private Sub RebuildView()
        If viewImage IsNot Nothing Then viewImage.Dispose()
        viewImage = Nothing
        If activeIndex >= 0 Then
            viewImage = New Bitmap(pages(activeIndex))
            viewImage.RotateFlip(CType(quarterTurns, RotateFlipType))
            If brightnessValue <> 0 OrElse contrastValue <> 1 OrElse saturationValue <> 1 OrElse hueValue <> 0 OrElse gammaValue <> 1 Then
                MapPixels(viewImage, Recolouring())
            End If
        End If
        Invalidate()
    End Sub

    ' Brightness is added and contrast scales about mid-gray, on each channel; saturation moves the
    ' colour away from or towards its luminance, hue turns it about the gray axis, and gamma bends the
    ' result (above 1 lighter).
    Private Function Recolouring() As Func(Of Integer, Integer)
        Dim turn As Double = hueValue * Math.PI / 180
        Dim cs As Double = Math.Cos(turn), sn As Double = Math.Sin(turn)
        Dim hueMatrix(,) As Double = {
            {0.213 + cs * 0.787 - sn * 0.213, 0.715 - cs * 0.715 - sn * 0.715, 0.072 - cs * 0.072 + sn * 0.928},
            {0.213 - cs * 0.213 + sn * 0.143, 0.715 + cs * 0.285 + sn * 0.14, 0.072 - cs * 0.072 - sn * 0.283},
            {0.213 - cs * 0.213 - sn * 0.787, 0.715 - cs * 0.715 + sn * 0.715, 0.072 + cs * 0.928 + sn * 0.072}}
        Return Function(argb)
                   Dim c As Color = Color.FromArgb(argb)
                   Dim rgb() As Double = {c.R / 255.0, c.G / 255.0, c.B / 255.0}
                   For i As Integer = 0 To 2
                       rgb(i) = (rgb(i) + brightnessValue - 0.5) * contrastValue + 0.5
                   Next
                   Dim luminance As Double = 0.213 * rgb(0) + 0.715 * rgb(1) + 0.072 * rgb(2)
                   Dim channels(2) As Integer
                   For i As Integer = 0 To 2
                       Dim value As Double = 0
                       For j As Integer = 0 To 2
                           value += hueMatrix(i, j) * (luminance + (rgb(j) - luminance) * saturationValue)
                       Next
                       channels(i) = CInt(255 * Math.Pow(Math.Min(Math.Max(value, 0), 1), 1 / gammaValue))
                   Next
                   Return Color.FromArgb(c.A, channels(0), channels(1), channels(2)).ToArgb()
               End Function
    End Function

    Private Function ViewArea() As RectangleF
        Dim scale As Double = 1
        Select Case viewMode
            Case 1 To 7
                scale = ViewScales(viewMode - 1)
            Case 8
                scale = viewSizeValue
            Case 9
                Return New RectangleF(FileLeft, FileTop, ClientSize.Width, ClientSize.Height)
            Case 10
                scale = Math.Min(ClientSize.Width / viewImage.Width, ClientSize.Height / viewImage.Height)
        End Select
        Return New RectangleF(FileLeft, FileTop, CSng(viewImage.Width * scale), CSng(viewImage.Height * scale))
    End Function

    ' Draws the image into the area, turned by the angle about the area's centre.
    Private Shared Sub DrawTurned(ByVal g As Graphics, ByVal image As Image, ByVal area As RectangleF, ByVal degrees As Double)
        g.TranslateTransform(area.X + area.Width / 2, area.Y + area.Height / 2)
        g.RotateTransform(CSng(degrees))
        g.DrawImage(image, -area.Width / 2, -area.Height / 2, area.Width, area.Height)
        g.ResetTransform()
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        If viewImage IsNot Nothing Then DrawTurned(e.Graphics, viewImage, ViewArea(), angle)
    End Sub

    ' Writes the view, turned and recoloured, into the active page; the edits start again from neutral.
    Public Sub ApplyChange()
        If viewImage Is Nothing Then Return
        Dim turn As Double = angle * Math.PI / 180
        Dim cs As Double = Math.Abs(Math.Cos(turn)), sn As Double = Math.Abs(Math.Sin(turn))
        Dim page As New Bitmap(CInt(viewImage.Width * cs + viewImage.Height * sn), CInt(viewImage.Width * sn + viewImage.Height * cs))
        page.SetResolution(pages(activeIndex).HorizontalResolution, pages(activeIndex).VerticalResolution)
        Using g As Graphics = Graphics.FromImage(page)
            g.Clear(Color.White)
            DrawTurned(g, viewImage, New RectangleF((page.Width - viewImage.Width) / 2.0F, (page.Height - viewImage.Height) / 2.0F, viewImage.Width, viewImage.Height), angle)
        End Using
        pages(activeIndex).Dispose()
        pages(activeIndex) = page
        ShowPage(activeIndex)
    End Sub

#End Region

#Region "Pages"

    Public ReadOnly Property TotalPage As Integer
        Get
            Return pages.Count
        End Get
    End Property

    Public Function GetActivePageNo() As Short
        Return CShort(activeIndex + 1)
    End Function

    Public Sub SetActivePageNo(ByVal pageNo As Short)
        If pageNo >= 1 AndAlso pageNo <= pages.Count Then ShowPage(pageNo - 1)
    End Sub

    Public Sub DeletePage(ByVal pageNo As Short)
        If pageNo < 1 OrElse pageNo > pages.Count Then Return
        pages(pageNo - 1).Dispose()
        pages.RemoveAt(pageNo - 1)
        ShowPage(Math.Min(activeIndex, pages.Count - 1))
    End Sub

    ' Shows page index (-1 for none) as it is in the buffer, dropping the edits of the last view.
    Private Sub ShowPage(ByVal index As Integer)
        activeIndex = index
        quarterTurns = 0
        angle = 0
        brightnessValue = 0
        contrastValue = 1
        saturationValue = 1
        hueValue = 0
        gammaValue = 1
        RebuildView()
    End Sub

#End Region

#Region "OCR"

    ' Left, top, width and height in pixels of the page; all zero means the full page.
    Public Sub OCRSetRect(ByVal left As Short, ByVal top As Short, ByVal width As Short, ByVal height As Short)
        ocrZone = New Rectangle(left, top, width, height)
    End Sub

    ' Writes every page into one PDF with its recognized text under it; 1 when the file was written,
    ' 0 when it could not be. dictPath is the folder of language data when it exists.
    Public Function OCR2SearchableMultipagePDF(ByVal fileName As String, ByVal language As Short, ByVal dictPath As String) As Integer
        If pages.Count = 0 Then Return 0
        Dim work As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(work)
        Try
            Dim images As New List(Of String)
            For i As Integer = 0 To pages.Count - 1
                Dim image As String = Path.Combine(work, "page" & i & If(PDFUseJPEGCompression, ".jpg", ".png"))
                If PDFUseJPEGCompression Then
                    Dim quality As New EncoderParameters(1)
                    quality.Param(0) = New EncoderParameter(Encoder.Quality, CLng(PDFJPEGQuality))
                    pages(i).Save(image, ImageCodecInfo.GetImageEncoders().First(Function(c) c.FormatID = ImageFormat.Jpeg.Guid), quality)
                Else
                    pages(i).Save(image, ImageFormat.Png)
                End If
                WriteResolution(image, pages(i))
                ' The engine reads a zone file beside each image when it segments the page itself.
                If ocrZone <> Rectangle.Empty Then
                    File.WriteAllText(Path.ChangeExtension(image, ".uzn"), String.Format("{0} {1} {2} {3} Text", ocrZone.X, ocrZone.Y, ocrZone.Width, ocrZone.Height))
                End If
                images.Add(image)
            Next
            File.WriteAllLines(Path.Combine(work, "pages.txt"), images)
            Dim arguments As String = "pages.txt out -l " & Languages(language) & " -c tessedit_create_pdf=1"
            If ocrZone <> Rectangle.Empty Then arguments &= " --psm 4"
            If OCRCharFilter <> "" Then arguments &= " -c ""tessedit_char_whitelist=" & OCRCharFilter & """"
            If Directory.Exists(dictPath) Then arguments &= " --tessdata-dir """ & Path.GetFullPath(dictPath) & """"
            Dim start As New ProcessStartInfo("tesseract", arguments) With {
                .WorkingDirectory = work, .UseShellExecute = False, .RedirectStandardError = True, .CreateNoWindow = True}
            Using engine As Process = Process.Start(start)
                ' The engine says "Page N : file" as it starts on page N, counted from 0: N pages are done.
                Dim line As String = engine.StandardError.ReadLine()
                While line IsNot Nothing
                    Dim words() As String = line.Split(" "c)
                    Dim done As Integer
                    If words(0) = "Page" AndAlso words.Length > 1 AndAlso Integer.TryParse(words(1), done) AndAlso done > 0 Then
                        RaiseEvent OCRRecognized(Me, New _DScannerEvents_OCRRecognizedEvent(CShort(done * 100 \ pages.Count)))
                    End If
                    line = engine.StandardError.ReadLine()
                End While
                engine.WaitForExit()
                If engine.ExitCode <> 0 OrElse Not File.Exists(Path.Combine(work, "out.pdf")) Then Return 0
            End Using
            File.Copy(Path.Combine(work, "out.pdf"), fileName, True)
            RaiseEvent OCRRecognized(Me, New _DScannerEvents_OCRRecognizedEvent(100))
            Return 1
        Catch ex As Exception
            ' No engine, an unknown language, or a file that can't be written.
            Return 0
        Finally
            Directory.Delete(work, True)
        End Try
    End Function

    ' libgdiplus writes no resolution into a PNG, nor into a JPEG's JFIF header, so the page's own is
    ' put there: the engine sizes each page of the PDF by it.
    Private Shared Sub WriteResolution(ByVal file As String, ByVal page As Bitmap)
        Dim bigEndian = Function(value As UInteger) BitConverter.GetBytes(value).Reverse()
        Dim bytes As New List(Of Byte)(IO.File.ReadAllBytes(file))
        If Path.GetExtension(file) = ".jpg" Then
            ' The header's unit, 1 for dots per inch, and its two 2-byte densities start at byte 13.
            bytes.RemoveRange(13, 5)
            bytes.InsertRange(13, {CByte(1)}.Concat(bigEndian(page.HorizontalResolution).Skip(2)).Concat(bigEndian(page.VerticalResolution).Skip(2)))
        Else
            ' A pHYs chunk, in pixels per metre, goes after the header chunk, which ends at byte 33.
            Dim chunk() As Byte = System.Text.Encoding.ASCII.GetBytes("pHYs").Concat(bigEndian(page.HorizontalResolution / 0.0254)).Concat(bigEndian(page.VerticalResolution / 0.0254)).Concat({CByte(1)}).ToArray()
            Dim crc As UInteger = &HFFFFFFFFUI
            For Each b As Byte In chunk
                crc = crc Xor b
                For bit As Integer = 1 To 8
                    crc = If((crc And 1UI) = 1UI, (crc >> 1) Xor &HEDB88320UI, crc >> 1)
                Next
            Next
            bytes.InsertRange(33, bigEndian(9).Concat(chunk).Concat(bigEndian(crc Xor &HFFFFFFFFUI)))
        End If
        IO.File.WriteAllBytes(file, bytes.ToArray())
    End Sub

#End Region

End Class

' The OCRRecognized event's argument: how far the job has come, as the percentage of pages done.
Public Class _DScannerEvents_OCRRecognizedEvent
    Inherits EventArgs

    Public percent As Short

    Public Sub New(ByVal percent As Short)
        Me.percent = percent
    End Sub
End Class
