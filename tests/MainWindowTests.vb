Imports TestShapes

''' <summary>
''' The main window's jobs, through Form1 as My.Application creates it.
''' </summary>
Public Class MainWindowTests
    ''' <summary>
    ''' The main window is one shared instance across tests, so each test sets its own rectangle:
    ''' width, height, x and y go to spinners 1, 2, 4 and 5. CheckBox1 is cleared first so that
    ''' setting the width also moves the density spinner.
    ''' </summary>
    Private Shared Sub SetShape(ByVal f As Form1, ByVal w As Integer, ByVal h As Integer, ByVal x As Integer, ByVal y As Integer)
        f.CheckBox1.Checked = False
        f.NumericUpDown1.Value = w
        f.NumericUpDown2.Value = h
        f.NumericUpDown4.Value = x
        f.NumericUpDown5.Value = y
    End Sub

    ''' <summary>
    ''' Each edge may be up to 2 pixels either way of the expected edge; for a rectangle at x 50
    ''' with width 300, Right may be 348 to 352. Right and Bottom are exclusive here, as DrawnBounds
    ''' returns them.
    ''' </summary>
    Private Shared Sub AssertNear(ByVal expected As Rectangle, ByVal actual As Rectangle)
        ' The pen is 2 pixels wide, so the drawn edge may stand a pixel or two off the rectangle.
        Assert.InRange(actual.Left, expected.Left - 2, expected.Left + 2)
        Assert.InRange(actual.Top, expected.Top - 2, expected.Top + 2)
        Assert.InRange(actual.Right, expected.Right - 2, expected.Right + 2)
        Assert.InRange(actual.Bottom, expected.Bottom - 2, expected.Bottom + 2)
    End Sub

    ''' <summary>
    ''' The three events go to Pic11 in the order a real drag sends them, all with the same button.
    ''' The move and the release share the end point.
    ''' </summary>
    Private Shared Sub Drag(ByVal f As Form1, ByVal button As MouseButtons, ByVal x0 As Integer, ByVal y0 As Integer, ByVal x1 As Integer, ByVal y1 As Integer)
        Mouse(f.Pic11, "MouseDown", button, x0, y0)
        Mouse(f.Pic11, "MouseMove", button, x1, y1)
        Mouse(f.Pic11, "MouseUp", button, x1, y1)
    End Sub

    <Fact>
    Public Sub DrawPaintsTheOvalInsideTheSpinnersRectangle()
        ' MainForm returns the My.Forms default instance, so spinners and picture left by earlier
        ' tests are still there.
        Dim f As Form1 = MainForm()
        SetShape(f, 300, 200, 50, 60)
        f.Button1.PerformClick()
        Dim bmp As Bitmap = f.Pic11.Image
        AssertNear(New Rectangle(50, 60, 300, 200), DrawnBounds(bmp, f.Pic11.BackColor))
        ' An oval leaves the rectangle's corners empty.
        Assert.NotEqual(f.Label7.BackColor.ToArgb(), bmp.GetPixel(52, 62).ToArgb())
        ' (52, 62) lies just inside the top-left corner, which an oval misses. (200, 60) is the
        ' middle of the top edge, 50 + 300 / 2, where the oval touches it in Label7's back colour.
        Assert.Equal(f.Label7.BackColor.ToArgb(), bmp.GetPixel(200, 60).ToArgb())
    End Sub

    <Fact>
    Public Sub LeftDragSetsTheSpinnersAndDrawsIntoTheRectangle()
        Dim f As Form1 = MainForm()
        SetShape(f, 100, 100, 10, 10)
        ' Dragging up and left from (400, 300) to (100, 100) still yields the smaller corner (100,
        ' 100) and a size of 300 by 200. The density spinner follows the new width, 300.
        Drag(f, MouseButtons.Left, 400, 300, 100, 100)
        Assert.Equal(New Decimal() {300, 200, 300, 100, 100}, New Decimal() {f.NumericUpDown1.Value, f.NumericUpDown2.Value, f.NumericUpDown3.Value, f.NumericUpDown4.Value, f.NumericUpDown5.Value})
        AssertNear(New Rectangle(100, 100, 300, 200), DrawnBounds(f.Pic11.Image, f.Pic11.BackColor))

        ' A drag under 5 pixels both ways leaves the spinners as they were.
        Drag(f, MouseButtons.Left, 200, 200, 204, 196)
        ' This drag moves 4 pixels each way, under the limit. Density is left out of the check.
        Assert.Equal(New Decimal() {300, 200, 100, 100}, New Decimal() {f.NumericUpDown1.Value, f.NumericUpDown2.Value, f.NumericUpDown4.Value, f.NumericUpDown5.Value})
    End Sub

    <Fact>
    Public Sub RightDragCopiesThatPartOfThePicture()
        Dim f As Form1 = MainForm()
        SetShape(f, 300, 200, 50, 60)
        f.Button1.PerformClick()
        Dim picture As New Bitmap(f.Pic11.Image)
        ' The right drag selects from (40, 50) to (240, 150), a 200 by 100 part.
        Drag(f, MouseButtons.Right, 40, 50, 240, 150)
        Dim part As Bitmap = ClipboardImage()
        Assert.Equal(New Size(200, 100), part.Size)
        ' Each pixel of the part is compared with the picture shifted by (40, 50). For example,
        ' part (160, 10) matches picture (200, 60), the top of the oval.
        For Each p As Point In New Point() {New Point(0, 0), New Point(160, 10), New Point(10, 99), New Point(199, 50)}
            Assert.Equal(picture.GetPixel(40 + p.X, 50 + p.Y).ToArgb(), part.GetPixel(p.X, p.Y).ToArgb())
        Next
        Assert.NotEqual(Rectangle.Empty, DrawnBounds(part, f.Pic11.BackColor))
    End Sub

    <Fact>
    Public Sub SaveAsFileWritesOnePointALine()
        Dim f As Form1 = MainForm()
        SetShape(f, 120, 80, 5, 7)
        ' A fresh name in the temp folder, given to the save dialog as its FileName, so that
        ' accepting the dialog writes there.
        Dim path As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
        f.SaveFile.FileName = path
        ' The answer is set up before the click because PerformClick does not return until the
        ' dialog closes.
        WhenModal(Sub(dialog) dialog.AcceptButton.PerformClick())
        f.Button3.PerformClick()
        Dim lines() As String = System.IO.File.ReadAllLines(path)
        ' The file is deleted before any assertion can fail.
        System.IO.File.Delete(path)
        ' Density follows the width, 120, so the closed outline has 2 * 120 + 1 points.
        Assert.Equal(241, lines.Length)
        For Each line As String In lines
            Assert.Matches("^\d+ , \d+$", line)
        Next
        ' Index 240 = 2 * 120 is the last point, and it closes the outline.
        Assert.Equal(lines(0), lines(240))
        Dim xs = lines.Select(Function(l) CInt(l.Split(","c)(0))).ToArray()
        Dim ys = lines.Select(Function(l) CInt(l.Split(","c)(1))).ToArray()
        ' The points stay within the rectangle from (5, 7) of size 120 by 80, with up to 2 pixels
        ' of slack at each edge.
        Assert.InRange(xs.Min(), 5, 7)
        Assert.InRange(xs.Max(), 123, 125)
        Assert.InRange(ys.Min(), 7, 9)
        Assert.InRange(ys.Max(), 85, 87)
    End Sub

    <Fact>
    Public Sub CopyToClipboardGrowsPastThePictureBoxWithAMargin()
        Dim f As Form1 = MainForm()
        SetShape(f, 300, 200, 50, 60)
        f.Button5.PerformClick()
        Assert.Equal(f.Pic11.Size, ClipboardImage().Size)
        AssertNear(New Rectangle(50, 60, 300, 200), DrawnBounds(ClipboardImage(), f.Pic11.BackColor))

        ' A shape as wide as the picture box, starting at x 30, overhangs the right side by 30.
        ' Its bottom, at y + 100, lands exactly on the box's bottom edge.
        SetShape(f, f.Pic11.Width, 100, 30, f.Pic11.Height - 100)
        f.Button5.PerformClick()
        ' The width grows by 40, the 30 overhang plus a margin. The height stays, since nothing
        ' passes the bottom.
        Assert.Equal(New Size(f.Pic11.Width + 40, f.Pic11.Height), ClipboardImage().Size)
        ' The grown picture is also the one Pic11 now shows.
        Assert.Same(f.Pic11.Image, ClipboardImage())
    End Sub

    <Fact>
    Public Sub DensityFollowsWidthUnlessFixed()
        Dim f As Form1 = MainForm()
        SetShape(f, 150, 100, 0, 0)
        Assert.Equal(150D, f.NumericUpDown3.Value)
        ' Once checked, the density keeps 150 when the width changes. It is cleared again
        ' afterwards for the tests that follow.
        f.CheckBox1.Checked = True
        f.NumericUpDown1.Value = 250
        Assert.Equal(150D, f.NumericUpDown3.Value)
        f.CheckBox1.Checked = False
    End Sub

    <Fact>
    Public Sub HelpAndAboutHideOnOkAndOpenAgain()
        Dim f As Form1 = MainForm()
        ' Each button is used twice to show the window can open again after OK.
        For Each opener As Button In New Button() {f.Button6, f.Button6, f.Button7, f.Button7}
            Dim seen As Form = Nothing
            WhenModal(Sub(window)
                          seen = window
                          CType(window.Controls("Button1"), Button).PerformClick()
                      End Sub)
            opener.PerformClick()
            Assert.NotNull(seen)
            ' OK only hides the window, so it is neither visible nor disposed.
            Assert.False(seen.Visible)
            Assert.False(seen.IsDisposed)
            ' Under Mono a modal window that only hides leaves the main window disabled.
            Assert.True(f.Enabled)
        Next
    End Sub

    <Fact>
    Public Sub ToolBoxOkDrawsTheChosenShapeAndKeepsTheChoice()
        Dim f As Form1 = MainForm()
        SetShape(f, 300, 200, 50, 60)
        f.Button1.PerformClick()
        Dim oval As String = Outline(f.Pic11.Image)
        Dim reopened As Boolean
        WhenModal(Sub(window)
                      ' shtempl is the program's single ToolBox instance. RadioButton8 picks
                      ' Rombus for the first component, RadioButton2 sets orientation 0, and
                      ' Button6 is OK.
                      shtempl.RadioButton8.Checked = True
                      shtempl.RadioButton2.Checked = True
                      shtempl.Button6.PerformClick()
                  End Sub)
        f.Button2.PerformClick()
        Assert.False(shtempl.Visible)
        Assert.True(f.Enabled)
        Assert.Equal(New Integer() {1, 0, 50, 50, 50, 0}, New Integer() {sets.shapes, sets.shapes1, sets.shpparam1, sets.shpparam2, sets.shpparam3, sets.orientxy})
        Dim rombus As String = Outline(f.Pic11.Image)
        Assert.NotEqual(oval, rombus)
        AssertNear(New Rectangle(50, 60, 300, 200), DrawnBounds(f.Pic11.Image, f.Pic11.BackColor))

        ' Opened again, the dialog shows the same choice; Default and OK bring back the oval.
        WhenModal(Sub(window)
                      ' And evaluates both checks, so the two choices are read before Default
                      ' changes them.
                      reopened = shtempl.RadioButton8.Checked And shtempl.RadioButton2.Checked
                      ' Default (Button9) brings back the oval's opening state, then OK draws it.
                      shtempl.Button9.PerformClick()
                      shtempl.Button6.PerformClick()
                  End Sub)
        f.Button2.PerformClick()
        Assert.True(reopened)
        Assert.Equal(oval, Outline(f.Pic11.Image))
    End Sub
End Class
