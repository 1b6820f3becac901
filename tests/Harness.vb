<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Opens the program's own Form1 on image sources made in a temp folder, and works its controls and
''' dialogs as a user would.
''' </summary>
Public Class Harness
    Implements IDisposable

    Public ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    Public Form As Form1
    ' The text of the last message box answered.
    Public Message As String

    ''' <summary>Writes each side as a PNG of the given resolution into the source folder named.</summary>
    Public Sub AddSource(ByVal name As String, ByVal resolution As Single, ByVal ParamArray sides() As Bitmap)
        Directory.CreateDirectory(Path.Combine(Folder, name))
        For i As Integer = 0 To sides.Length - 1
            Using png As New MemoryStream()
                sides(i).Save(png, Imaging.ImageFormat.Png)
                File.WriteAllBytes(Path.Combine(Folder, name, "side" & i & ".png"), WithResolution(png.ToArray(), resolution))
            End Using
        Next
    End Sub

    ''' <summary>
    ''' Puts a pHYs chunk after the PNG's header chunk, which ends at byte 33: libgdiplus reads a PNG's
    ''' resolution from there but writes none.
    ''' </summary>
    Private Shared Function WithResolution(ByVal png() As Byte, ByVal dpi As Single) As Byte()
        Dim perMetre() As Byte = BitConverter.GetBytes(CInt(Math.Round(dpi / 0.0254)))
        Array.Reverse(perMetre)
        Dim chunk As New List(Of Byte)(Text.Encoding.ASCII.GetBytes("pHYs"))
        chunk.AddRange(perMetre) : chunk.AddRange(perMetre) : chunk.Add(1)
        Dim crc As UInteger = &HFFFFFFFFUI
        For Each b As Byte In chunk
            crc = crc Xor b
            For bit As Integer = 1 To 8
                crc = If((crc And 1UI) = 1UI, (crc >> 1) Xor &HEDB88320UI, crc >> 1)
            Next
        Next
        Dim length() As Byte = BitConverter.GetBytes(9), check() As Byte = BitConverter.GetBytes(crc Xor &HFFFFFFFFUI)
        Array.Reverse(length) : Array.Reverse(check)
        Return png.Take(33).Concat(length).Concat(chunk).Concat(check).Concat(png.Skip(33)).ToArray()
    End Function

    ''' <summary>A side filled with one colour and, where given, a second colour in a box.</summary>
    Public Shared Function Side(ByVal width As Integer, ByVal height As Integer, ByVal fill As Color, Optional ByVal box As Rectangle = Nothing, Optional ByVal boxColour As Color = Nothing) As Bitmap
        Dim picture As New Bitmap(width, height)
        Using g As Graphics = Graphics.FromImage(picture)
            g.Clear(fill)
            g.FillRectangle(New SolidBrush(boxColour), box)
        End Using
        Return picture
    End Function

    ''' <summary>A white side with each line of words drawn large and black.</summary>
    Public Shared Function Words(ByVal ParamArray lines() As String) As Bitmap
        Dim picture As New Bitmap(1200, 150 * lines.Length + 100)
        Using g As Graphics = Graphics.FromImage(picture), font As New Font("DejaVu Sans", 48, GraphicsUnit.Pixel)
            g.Clear(Color.White)
            For i As Integer = 0 To lines.Length - 1
                g.DrawString(lines(i), font, Brushes.Black, 60, 60 + 150 * i)
            Next
        End Using
        Return picture
    End Function

    Public Sub Open()
        Environment.SetEnvironmentVariable("SCANNER_SOURCES", Folder)
        Form = New Form1()
        Form.Show()
        Application.DoEvents()
    End Sub

    Public Function Find(Of T As Control)(ByVal name As String) As T
        Return CType(Form.Controls.Find(name, True)(0), T)
    End Function

    Public ReadOnly Property Scanner As AxSCANNERLib.AxScanner
        Get
            Return Find(Of AxSCANNERLib.AxScanner)("AxScanner1")
        End Get
    End Property

    Public Sub Click(ByVal name As String)
        Find(Of Button)(name).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>Scans the first source with the pixel type and DPI indexes of the form's lists.</summary>
    Public Sub Scan(ByVal feeder As Boolean, ByVal duplex As Boolean, Optional ByVal pixelType As Integer = 0, Optional ByVal dpi As Integer = 0)
        Find(Of CheckBox)("enableFeeder").Checked = feeder
        Find(Of CheckBox)("enableDuplex").Checked = duplex
        Find(Of ComboBox)("pixelTypeComboBox").SelectedIndex = pixelType
        Find(Of ComboBox)("dPIComboBox").SelectedIndex = dpi
        Click("scanButton")
    End Sub

    Public Sub GoToPage(ByVal page As Integer)
        Find(Of NumericUpDown)("pageNumericUpDown").Value = page
        Click("goToPageButton")
    End Sub

    ''' <summary>What the viewer shows, painted as it paints itself.</summary>
    Public Function Snapshot() As Bitmap
        Dim picture As New Bitmap(Scanner.Width, Scanner.Height)
        Using g As Graphics = Graphics.FromImage(picture)
            g.Clear(Scanner.BackColor)
            GetType(Control).GetMethod("OnPaint", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Scanner, {New PaintEventArgs(g, Scanner.ClientRectangle)})
        End Using
        Return picture
    End Function

    ''' <summary>The box that the page covers in a snapshot, where it is not the viewer's background.</summary>
    Public Function Drawn(ByVal picture As Bitmap) As Rectangle
        Dim background As Integer = Scanner.BackColor.ToArgb()
        Dim left As Integer = picture.Width, top As Integer = picture.Height, right As Integer = -1, bottom As Integer = -1
        For y As Integer = 0 To picture.Height - 1
            For x As Integer = 0 To picture.Width - 1
                If picture.GetPixel(x, y).ToArgb() <> background Then
                    left = Math.Min(left, x) : top = Math.Min(top, y)
                    right = Math.Max(right, x) : bottom = Math.Max(bottom, y)
                End If
            Next
        Next
        Return If(right < 0, Rectangle.Empty, Rectangle.FromLTRB(left, top, right + 1, bottom + 1))
    End Function

    ''' <summary>Answers the dialogs that the next click opens, one reply each, in order.</summary>
    Public Sub Answer(ByVal ParamArray replies() As Action(Of Form))
        Dim pending As New Queue(Of Action(Of Form))(replies)
        Dim answered As New HashSet(Of Form)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim dialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot Form AndAlso f.Visible AndAlso Not answered.Contains(f))
                                   If dialog Is Nothing Then Return
                                   answered.Add(dialog)
                                   pending.Dequeue()(dialog)
                                   If pending.Count = 0 Then timer.Dispose()
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>Presses the dialog's button of that text; a message box's text is kept first.</summary>
    Public Function Press(ByVal text As String) As Action(Of Form)
        Return Sub(dialog)
                   Dim shown As Reflection.FieldInfo = dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                   If shown IsNot Nothing Then Message = CStr(shown.GetValue(dialog))
                   dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = text).PerformClick()
               End Sub
    End Function

    ''' <summary>Types the file name into the save dialog and presses Save.</summary>
    Public Function SaveAs(ByVal fileName As String) As Action(Of Form)
        Return Sub(dialog)
                   dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                   Press("Save")(dialog)
               End Sub
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Form IsNot Nothing Then Form.Dispose()
        Directory.Delete(Folder, True)
    End Sub
End Class
