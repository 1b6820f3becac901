''' <summary>
''' Tests the scanning side of the form by registering image sources on a harness, opening the form,
''' running scans and then checking the scanner's page count, active page and the snapshot's drawn
''' rectangle and pixels. Sources must be added before Open. Each Scan appends to the same page
''' buffer, so later checks count from earlier scans. Distinct side colours and their computed gray
''' levels let colour, gray and black-and-white results be told apart, and AssertNear allows for
''' small rounding in each channel.
''' </summary>
Public Class ScanTests
    ' Sheet 1's front and back and sheet 2's front, each its own colour and gray level.
    Private Shared ReadOnly Colours() As Color = {Color.FromArgb(200, 40, 40), Color.FromArgb(40, 160, 40), Color.FromArgb(40, 40, 200)}

    ''' <summary>
    ''' Three 60 by 40 sides in Colours order, so index 0 is sheet 1's front, 1 its back and 2 sheet
    ''' 2's front.
    ''' </summary>
    Private Shared Function ThreeSides() As Bitmap()
        Return Colours.Select(Function(c) Harness.Side(60, 40, c)).ToArray()
    End Function

    Private Shared Function Level(ByVal c As Color) As Integer
        ' Integer luma weights over 1000: for (200, 40, 40) it gives (59800 + 23480 + 4560) \ 1000
        ' = 87.
        Return (299 * c.R + 587 * c.G + 114 * c.B) \ 1000
    End Function

    ''' <summary>
    ''' Each channel may differ by up to 2 from the expected value.
    ''' </summary>
    Private Shared Sub AssertNear(ByVal expected As Color, ByVal actual As Color)
        Assert.InRange(CInt(actual.R), expected.R - 2, expected.R + 2)
        Assert.InRange(CInt(actual.G), expected.G - 2, expected.G + 2)
        Assert.InRange(CInt(actual.B), expected.B - 2, expected.B + 2)
    End Sub

    <Fact>
    Public Sub StartListsTheSourcesInNameOrder()
        Using h As New Harness()
            h.AddSource("Flatbed", 100, ThreeSides())
            h.AddSource("Feeder", 100, ThreeSides())
            h.Open()
            Dim list As ComboBox = h.Find(Of ComboBox)("imageSourceComboBox")
            ' Flatbed was added first, so the alphabetical list shows the sources are sorted
            ' rather than kept in insertion order.
            Assert.Equal({"Feeder", "Flatbed"}, list.Items.Cast(Of String)())
            Assert.Equal(0, list.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub ScanAddsEverySideAsAGrayPageAtTheDpiAndShowsTheFirst()
        Using h As New Harness()
            h.AddSource("Feeder", 100, ThreeSides())
            h.Open()
            ' Dpi index 1 doubles a 100 dpi side, so 60 by 40 is drawn as 120 by 80, and pixel
            ' type 1 turns each page gray.
            h.Scan(feeder:=True, duplex:=True, pixelType:=1, dpi:=1)
            Assert.Equal(3, h.Scanner.TotalPage)
            Assert.Equal(1, h.Scanner.GetActivePageNo())
            For page As Integer = 1 To 3
                If page > 1 Then h.GoToPage(page)
                Dim shot As Bitmap = h.Snapshot()
                Assert.Equal(New Rectangle(0, 0, 120, 80), h.Drawn(shot))
                ' The expected gray level for page 1 is 87, from the red side's luma.
                Dim level As Integer = ScanTests.Level(Colours(page - 1))
                AssertNear(Color.FromArgb(level, level, level), shot.GetPixel(60, 40))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub FeederTakesEverySheetAndDuplexTheBacks()
        Using h As New Harness()
            h.AddSource("Feeder", 96, ThreeSides())
            h.Open()
            ' Each scan adds its pages at the end of the buffer and shows the first of them.
            Dim scans = {(Feeder:=False, Duplex:=False, Sides:={0}), (Feeder:=True, Duplex:=False, Sides:={0, 2}), (Feeder:=False, Duplex:=True, Sides:={0, 1})}
            Dim expected As New List(Of Integer)
            For Each s In scans
                h.Scan(s.Feeder, s.Duplex)
                ' The active page is the first page this scan added, one past the pages already
                ' held.
                Assert.Equal(expected.Count + 1, h.Scanner.GetActivePageNo())
                expected.AddRange(s.Sides)
            Next
            Assert.Equal(expected.Count, h.Scanner.TotalPage)
            For page As Integer = 1 To expected.Count
                h.GoToPage(page)
                AssertNear(Colours(expected(page - 1)), h.Snapshot().GetPixel(10, 10))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub DpiResamplesFromEachFilesOwnResolution()
        Using h As New Harness()
            h.AddSource("A 100 dpi", 100, Harness.Side(60, 40, Colours(0)))
            h.AddSource("B 50 dpi", 50, Harness.Side(60, 40, Colours(1)))
            h.Open()
            h.Scan(False, False, dpi:=2)
            ' A 60 by 40 side at 100 dpi resampled to 300 dpi is 180 by 120, while the 50 dpi side
            ' gets a factor of 6, giving 360 by 240.
            Assert.Equal(New Size(180, 120), h.Drawn(h.Snapshot()).Size)
            ' Names are sorted, so index 1 is the 50 dpi source.
            h.Find(Of ComboBox)("imageSourceComboBox").SelectedIndex = 1
            h.Scan(False, False, dpi:=2)
            Assert.Equal(New Size(360, 240), h.Drawn(h.Snapshot()).Size)
        End Using
    End Sub

    <Fact>
    Public Sub DefaultPixelTypeKeepsColoursAndBlackAndWhiteLeavesNoOther()
        Using h As New Harness()
            ' The left half (x 0 to 29) is dark red on a yellowish side, so the two probes at x 10
            ' and x 50 fall in different colours.
            h.AddSource("Feeder", 96, Harness.Side(60, 40, Color.FromArgb(220, 220, 100), New Rectangle(0, 0, 30, 40), Color.FromArgb(90, 30, 30)))
            h.Open()
            h.Scan(False, False, pixelType:=0)
            AssertNear(Color.FromArgb(90, 30, 30), h.Snapshot().GetPixel(10, 10))
            AssertNear(Color.FromArgb(220, 220, 100), h.Snapshot().GetPixel(50, 10))
            h.Scan(False, False, pixelType:=2)
            Dim shot As Bitmap = h.Snapshot()
            Dim seen As New HashSet(Of Integer)
            For y As Integer = 0 To 39
                For x As Integer = 0 To 59
                    seen.Add(shot.GetPixel(x, y).ToArgb())
                Next
            Next
            ' Black's ARGB value is below white's as a signed integer, so the ordered set must be
            ' exactly black then white.
            Assert.Equal({Color.Black.ToArgb(), Color.White.ToArgb()}, seen.OrderBy(Function(c) c))
        End Using
    End Sub

    <Fact>
    Public Sub CaptureAreaCropsTheSideInInchesAndAnAreaOffItScansNothing()
        Using h As New Harness()
            ' At 200 dpi the side is 200 by 200 pixels, blue from (100, 100) on.
            h.AddSource("Feeder", 100, Harness.Side(100, 100, Color.White, New Rectangle(50, 50, 50, 50), Color.Blue))
            h.Open()
            h.Find(Of CheckBox)("captureAreaCheckBox").Checked = False
            h.Find(Of NumericUpDown)("captureLeft").Value = 0.5D
            h.Find(Of NumericUpDown)("captureTop").Value = 0.5D
            h.Find(Of NumericUpDown)("captureWidth").Value = 0.3D
            h.Find(Of NumericUpDown)("captureHeight").Value = 0.2D
            ' At 200 dpi, 0.5 inch starts at pixel 100 and 0.3 by 0.2 inch is 60 by 40 pixels, all
            ' inside the blue square.
            h.Scan(False, False, dpi:=1)
            Dim shot As Bitmap = h.Snapshot()
            Assert.Equal(New Rectangle(0, 0, 60, 40), h.Drawn(shot))
            AssertNear(Color.Blue, shot.GetPixel(1, 1))
            ' An area off the side scans nothing.
            h.Find(Of NumericUpDown)("captureLeft").Value = 5D
            h.Scan(False, False, dpi:=1)
            Assert.Equal(1, h.Scanner.TotalPage)
        End Using
    End Sub

    <Fact>
    Public Sub ShowAllSourcesScansThePickedSourceAndCancelScansNothing()
        Using h As New Harness()
            h.AddSource("Alpha", 96, Harness.Side(60, 40, Colours(0)))
            h.AddSource("Beta", 96, Harness.Side(60, 40, Colours(1)))
            h.Open()
            ' This source mode shows a picker dialog, which the handler registered with Answer
            ' before each Scan responds to.
            h.Find(Of RadioButton)("TwainRadioButton").Checked = True
            h.Answer(h.Press("Cancel"))
            h.Scan(False, False)
            Assert.Equal(0, h.Scanner.TotalPage)
            h.Answer(Sub(dialog)
                         ' Index 1 in the dialog's list is Beta, whose colour the scanned page
                         ' must show.
                         dialog.Controls.OfType(Of ListBox)().First().SelectedIndex = 1
                         h.Press("OK")(dialog)
                     End Sub)
            h.Scan(False, False)
            Assert.Equal(1, h.Scanner.TotalPage)
            AssertNear(Colours(1), h.Snapshot().GetPixel(10, 10))
        End Using
    End Sub
End Class
