''' <summary>
''' Tests the viewer controls on three pages scanned from 96 dpi 80 by 40 sides through feeder and
''' duplex, so pages 1 to 3 show the Colours in order at native size. Helpers read the centre pixel
''' and the page label, set a NumericUpDown and then click the button with the matching name, and
''' drive the rotation TrackBar. Zoom, move, rotate, colour, paging and delete checks all measure a
''' snapshot's drawn rectangle or pixels. Edits to a page survive leaving it only after updateButton
''' is clicked.
''' </summary>
Public Class ViewerTests
    ' Three 96 dpi sides of 80 by 40 pixels, each its own colour, with a black marker at the top left.
    Private Shared ReadOnly Colours() As Color = {Color.FromArgb(200, 40, 40), Color.FromArgb(40, 160, 40), Color.FromArgb(40, 40, 200)}

    Private Shared Function ThreePages() As Harness
        Dim h As New Harness()
        ' The black 10 by 10 marker at the top left shows which way a rotation turned the page.
        h.AddSource("Feeder", 96, Colours.Select(Function(c) Harness.Side(80, 40, c, New Rectangle(0, 0, 10, 10), Color.Black)).ToArray())
        h.Open()
        ' The caller owns the returned harness and disposes of it through Using.
        h.Scan(feeder:=True, duplex:=True)
        Return h
    End Function

    Private Shared Function Shown(ByVal h As Harness) As Color
        ' (40, 20) is the page centre, clear of the marker.
        Return h.Snapshot().GetPixel(40, 20)
    End Function

    Private Shared Function Label(ByVal h As Harness) As String
        Return h.Find(Of Label)("totalPageLabel").Text
    End Function

    Private Shared Sub SetValue(ByVal h As Harness, ByVal box As String, ByVal value As Decimal)
        h.Find(Of NumericUpDown)(box).Value = value
        ' The button name is the box name plus "Button", for example brightnessButton.
        h.Click(box & "Button")
    End Sub

    Private Shared Sub Scroll(ByVal h As Harness, ByVal degrees As Integer)
        Dim bar As TrackBar = h.Find(Of TrackBar)("trackBar1")
        bar.Value = degrees
        ' Setting Value alone does not raise Scroll, so the protected OnScroll is invoked by
        ' reflection.
        GetType(TrackBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(bar, {EventArgs.Empty})
    End Sub

    ' A zoomed page's edges may blur a pixel outward.
    Private Shared Sub AssertAbout(ByVal expected As Size, ByVal actual As Size)
        Assert.InRange(actual.Width, expected.Width - 1, expected.Width + 1)
        Assert.InRange(actual.Height, expected.Height - 1, expected.Height + 1)
    End Sub

    <Fact>
    Public Sub ZoomButtonsFitAndUserDefineSetTheDrawnSize()
        Using h As Harness = ThreePages()
            Dim zooms = {("zoom25Button", 0.25), ("zoom33Button", 0.33), ("zoom50Button", 0.5), ("zoom75Button", 0.75),
                         ("zoom100Button", 1.0), ("zoom150Button", 1.5), ("zoom200Button", 2.0)}
            For Each zoom In zooms
                h.Click(zoom.Item1)
                ' For zoom33 the expected size is CInt(26.4) = 26 by CInt(13.2) = 13.
                AssertAbout(New Size(CInt(80 * zoom.Item2), CInt(40 * zoom.Item2)), h.Drawn(h.Snapshot()).Size)
            Next
            Dim client As Size = h.Scanner.ClientSize
            h.Click("fitButton")
            Assert.Equal(client, h.Drawn(h.Snapshot()).Size)
            h.Click("ratioButton")
            ' Ratio keeps the 2:1 shape, so a 400 by 300 client would give min(5, 7.5) = 5 and a
            ' height of 200.
            Dim scale As Double = Math.Min(client.Width / 80, client.Height / 40)
            ' Drawn this large, the page's edges blur outward by some pixels.
            Assert.InRange(h.Drawn(h.Snapshot()).Height, CInt(40 * scale) - 1, CInt(40 * scale) + 4)
            ' The percentage applies without a button click, so 150 gives 120 by 60.
            h.Find(Of NumericUpDown)("userDefineNumericUpDown").Value = 150
            AssertAbout(New Size(120, 60), h.Drawn(h.Snapshot()).Size)
        End Using
    End Sub

    <Fact>
    Public Sub LeftAndTopMoveThePage()
        Using h As Harness = ThreePages()
            h.Find(Of NumericUpDown)("leftLocation").Value = 15
            h.Find(Of NumericUpDown)("topLocation").Value = 25
            Assert.Equal(New Rectangle(15, 25, 80, 40), h.Drawn(h.Snapshot()))
        End Using
    End Sub

    <Fact>
    Public Sub Rotate90TurnsThePageClockwise()
        Using h As Harness = ThreePages()
            h.Click("rotate90Button")
            Dim shot As Bitmap = h.Snapshot()
            Assert.Equal(New Rectangle(0, 0, 40, 80), h.Drawn(shot))
            Assert.Equal(Color.Black.ToArgb(), shot.GetPixel(35, 5).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub RotateByAngleTurnsAboutTheCentreAndDoesNotAddUp()
        Using h As Harness = ThreePages()
            ' Scrolling to 90 twice gives one quarter turn, so the angle is absolute and not
            ' added.
            Scroll(h, 90)
            Scroll(h, 90)
            ' Turned a quarter about (40, 20), the page stands from x 20 to 60 and above the top edge.
            Assert.Equal(New Rectangle(20, 0, 40, 60), h.Drawn(h.Snapshot()))
            Scroll(h, 0)
            Assert.Equal(New Rectangle(0, 0, 80, 40), h.Drawn(h.Snapshot()))
        End Using
    End Sub

    <Fact>
    Public Sub EachColourSetChangesThePage()
        Using h As Harness = ThreePages()
            SetValue(h, "brightness", 0.2D)
            ' Brightness 0.2 adds 0.2 × 255 = 51 to each channel, so 200 becomes 251 and 40
            ' becomes 91.
            Assert.Equal(Color.FromArgb(251, 91, 91), Shown(h))
            SetValue(h, "contrast", 1.5D)
            ' These values fit scaling about 127.5: (91 − 127.5) × 1.5 + 127.5 = 72.75, which
            ' rounds to 73, and red overflows to 255.
            Assert.Equal(Color.FromArgb(255, 73, 73), Shown(h))
            SetValue(h, "hue", 120D)
            Dim turned As Color = Shown(h)
            Assert.True(turned.G > turned.R AndAlso turned.G > turned.B)
            SetValue(h, "gamma", 2D)
            Dim lighter As Color = Shown(h)
            Assert.True(lighter.G > turned.G)
            SetValue(h, "saturation", 0D)
            Dim gray As Color = Shown(h)
            Assert.True(gray.R = gray.G AndAlso gray.G = gray.B)
        End Using
    End Sub

    <Fact>
    Public Sub UpdateKeepsTheChangeAcrossPagesAndWithoutItTheChangeIsDropped()
        Using h As Harness = ThreePages()
            SetValue(h, "brightness", 0.2D)
            h.GoToPage(2)
            h.GoToPage(1)
            ' Leaving page 1 without clicking update dropped the brightness change.
            Assert.Equal(Colours(0), Shown(h))
            SetValue(h, "brightness", 0.2D)
            h.Click("rotate90Button")
            h.Click("updateButton")
            h.GoToPage(2)
            h.GoToPage(1)
            Assert.Equal(New Rectangle(0, 0, 40, 80), h.Drawn(h.Snapshot()))
            ' (20, 40) is the centre of the turned 40 by 80 page, which still shows the brightened
            ' colour.
            Assert.Equal(Color.FromArgb(251, 91, 91), h.Snapshot().GetPixel(20, 40))
        End Using
    End Sub

    <Fact>
    Public Sub GoShowsThePageAndZeroLeavesIt()
        Using h As Harness = ThreePages()
            h.GoToPage(2)
            ' The label reads total pages, then the current page.
            Assert.Equal("Total Pages: 3/2", Label(h))
            Assert.Equal(Colours(1), Shown(h))
            h.GoToPage(0)
            Assert.Equal("Total Pages: 3/2", Label(h))
            Assert.Equal(Colours(1), Shown(h))
        End Using
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheCurrentPageAndGoesBackToPageOne()
        Using h As Harness = ThreePages()
            h.GoToPage(2)
            h.Click("deleteButton")
            ' Page 2 is removed, the view returns to page 1, and the former page 3 becomes page 2.
            Assert.Equal("Total Pages: 2/1", Label(h))
            h.GoToPage(2)
            Assert.Equal(Colours(2), Shown(h))
        End Using
    End Sub

    <Fact>
    Public Sub DeletingTheLastPagesEmptiesTheViewer()
        Using h As Harness = ThreePages()
            h.GoToPage(3)
            h.Click("deleteButton")
            Assert.Equal("Total Pages: 2/1", Label(h))
            h.Click("deleteButton")
            h.Click("deleteButton")
            Assert.Equal("Total Pages: 0/0", Label(h))
            ' With no pages left, nothing is drawn.
            Assert.Equal(Rectangle.Empty, h.Drawn(h.Snapshot()))
        End Using
    End Sub
End Class
