Imports System.Reflection
Imports TestShapes

''' <summary>
''' The ToolBox dialog as the program creates it (declModule.shtempl), opened by the main window's
''' ToolBox button; each test works in the open dialog, from its opening state, and closes it with OK.
''' </summary>
Public Class ToolBoxTests
    ''' <summary>
    ''' d is the program's shared dialog, so state left by one test reaches the next. InToolBox's
    ''' Default click gives each test the same start.
    ''' </summary>
    Private ReadOnly d As ShapeTemplates = shtempl

    ''' <summary>
    ''' The answer is queued before Button2 opens the dialog, since that click returns only when the
    ''' dialog closes.
    ''' </summary>
    Private Sub InToolBox(ByVal steps As Action)
        Dim failure As Exception = Nothing
        WhenModal(Sub(window)
                      Try
                          ' Default runs first so every test begins from the opening state.
                          d.Button9.PerformClick()
                          steps()
                      Catch ex As Exception
                          ' A failure inside the timer tick would not reach the test, so it is
                          ' kept here and rethrown later.
                          failure = ex
                      End Try
                      ' Default and OK run even after a failure. This closes the dialog so
                      ' Button2's click can return, and leaves the opening state behind for the
                      ' next test.
                      d.Button9.PerformClick()
                      d.Button6.PerformClick()
                  End Sub)
        MainForm().Button2.PerformClick()
        ' ExceptionDispatchInfo rethrows the kept failure with its original stack trace.
        If failure IsNot Nothing Then System.Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' Moves a slider as a user does: the value changes and Scroll is raised.
    ''' </summary>
    Private Shared Sub Slide(ByVal bar As TrackBar, ByVal value As Integer)
        ' Setting Value alone does not raise Scroll, so the protected OnScroll is called through
        ' reflection.
        bar.Value = value
        GetType(TrackBar).GetMethod("OnScroll", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(bar, New Object() {EventArgs.Empty})
    End Sub

    Private Function Previews() As String()
        ' As the tests show, PictureBox1 holds the sum of both components, PictureBox2 the first
        ' component and PictureBox3 the second.
        Previews = New String() {Outline(d.PictureBox1.Image), Outline(d.PictureBox2.Image), Outline(d.PictureBox3.Image)}
    End Function

    ''' <summary>
    ''' For each preview, whether it differs between the two sets.
    ''' </summary>
    Private Shared Function Changed(ByVal before() As String, ByVal after() As String) As Boolean()
        Changed = New Boolean() {before(0) <> after(0), before(1) <> after(1), before(2) <> after(2)}
    End Function

    <Fact>
    Public Sub PreviewsFollowTheComponentsAndShowTheirSum()
        InToolBox(Sub()
                      Dim oval() As String = Previews()
                      ' The second component's Rectangle with parameters 0 adds nothing to the sum.
                      Assert.Equal(oval(1), oval(0))
                      ' RadioButton8 picks Rombus for the first component.
                      d.RadioButton8.Checked = True
                      Dim rombus() As String = Previews()
                      ' A change to the first component shows in the sum and the first preview
                      ' only.
                      Assert.Equal(New Boolean() {True, True, False}, Changed(oval, rombus))
                      Assert.Equal(rombus(1), rombus(0))
                      ' RadioButton51 is the second component's Rombus, which mirrors
                      ' RadioButton8.
                      d.RadioButton51.Checked = True
                      Dim both() As String = Previews()
                      Assert.Equal(New Boolean() {True, False, True}, Changed(rombus, both))
                      Assert.NotEqual(both(1), both(0))
                      Assert.NotEqual(both(2), both(0))
                      ' Both codes are 1, Rombus's code.
                      Assert.Equal(New Integer() {1, 1}, New Integer() {d.Shape0, d.Shape1})
                  End Sub)
    End Sub

    <Fact>
    Public Sub OrientationAndTurnsRedrawThePreviews()
        InToolBox(Sub()
                      d.RadioButton37.Checked = True
                      Dim seen As New List(Of String)
                      ' Each of the four turns yields its own outline. RadioButton3 comes last,
                      ' which leaves povorxy at 1.
                      For Each turn As RadioButton In New RadioButton() {d.RadioButton4, d.RadioButton5, d.RadioButton6, d.RadioButton3}
                          turn.Checked = True
                          seen.Add(Outline(d.PictureBox1.Image))
                      Next
                      Assert.Equal(4, seen.Distinct().Count())
                      Assert.Equal(1, d.povorxy)
                      d.RadioButton5.Checked = True
                      Assert.Equal(3, d.povorxy)
                      d.RadioButton2.Checked = True
                      Assert.Equal(0, d.orientxy)
                      ' Orientation 0 gives an outline unlike any of the four turns.
                      Assert.DoesNotContain(Outline(d.PictureBox1.Image), seen)
                      d.RadioButton1.Checked = True
                      Assert.Equal(1, d.orientxy)
                      ' Orientation 1 with RadioButton5 checked again matches seen(1), the outline
                      ' taken under RadioButton5.
                      Assert.Equal(seen(1), Outline(d.PictureBox1.Image))
                  End Sub)
    End Sub

    <Fact>
    Public Sub MovingASliderRedrawsThePreviewsWithItsValue()
        InToolBox(Sub()
                      d.RadioButton8.Checked = True
                      d.RadioButton51.Checked = True
                      Dim before() As String = Previews()
                      ' TrackBar4 is the first component's first slider and sets shpparam1.
                      Slide(d.TrackBar4, 80)
                      Assert.Equal(80, d.shpparam1)
                      Dim after() As String = Previews()
                      Assert.Equal(New Boolean() {True, True, False}, Changed(before, after))
                      ' TrackBar8 is the second component's second slider and sets shpar2.
                      Slide(d.TrackBar8, 10)
                      Assert.Equal(10, d.shpar2)
                      before = after
                      after = Previews()
                      Assert.Equal(New Boolean() {True, False, True}, Changed(before, after))
                      ' TrackBar1 sets Alpha, which turns the whole shape, so all three previews
                      ' change.
                      Slide(d.TrackBar1, 230)
                      Assert.Equal(230, d.Alpha)
                      before = after
                      after = Previews()
                      Assert.Equal(New Boolean() {True, True, True}, Changed(before, after))
                      ' A value set from code alone waits for the next redraw.
                      d.TrackBar2.Value = 90
                      ' Without Scroll the previews stay as they were.
                      Assert.Equal(after, Previews())
                  End Sub)
    End Sub

    <Fact>
    Public Sub ZeroButtonsSetTheirSliderBackToNoChange()
        InToolBox(Sub()
                      d.RadioButton8.Checked = True
                      Dim plain() As String = Previews()
                      ' Each zero button is paired with its slider and the value it restores: 180
                      ' for TrackBar1, and 50 for TrackBar2 and TrackBar3. These are also the
                      ' values Default gives Alpha, distort and prospect.
                      For Each pair In New Tuple(Of Button, TrackBar, Integer)() {Tuple.Create(d.Button1, d.TrackBar1, 180), Tuple.Create(d.Button2, d.TrackBar2, 50), Tuple.Create(d.Button3, d.TrackBar3, 50)}
                          Slide(pair.Item2, 80)
                          Assert.NotEqual(plain, Previews())
                          pair.Item1.PerformClick()
                          Assert.Equal(pair.Item3, pair.Item2.Value)
                          ' The restored value draws the same previews as before the slide, so it
                          ' means no change.
                          Assert.Equal(plain, Previews())
                      Next
                  End Sub)
    End Sub

    <Fact>
    Public Sub SecondComponentOptionsMirrorTheFirstAtTheSamePlace()
        InToolBox(Sub()
                      ' TrackBar4 to 6 belong to the first component and TrackBar7 to 9 to the
                      ' second.
                      Dim first() As TrackBar = {d.TrackBar4, d.TrackBar5, d.TrackBar6}
                      Dim second() As TrackBar = {d.TrackBar7, d.TrackBar8, d.TrackBar9}
                      ' The first component's option k is RadioButton(7 + k) in GroupBox3, and the
                      ' second's is RadioButton(50 + k) in GroupBox4, both looked up by name.
                      For k As Integer = 1 To 41
                          CType(d.GroupBox3.Controls("RadioButton" & (7 + k)), RadioButton).Checked = True
                          Dim option2 As RadioButton = d.GroupBox4.Controls("RadioButton" & (50 + k))
                          option2.Checked = True
                          Assert.Equal(isets.shapes, isets.shapes1)
                          Assert.Equal(first.Select(Function(t) t.Value), second.Select(Function(t) t.Value))
                          Assert.Equal(first.Select(Function(t) t.Visible), second.Select(Function(t) t.Visible))
                      Next
                      ' The second component's options leave the first's code alone.
                      d.RadioButton9.Checked = True
                      ' RadioButton9, the oval that Default checks, gives code 3. RadioButton51
                      ' sets only the second code, to 1.
                      d.RadioButton51.Checked = True
                      Assert.Equal(New Integer() {3, 1}, New Integer() {isets.shapes, isets.shapes1})
                  End Sub)
    End Sub

    <Fact>
    Public Sub DefaultBringsBackTheOpeningState()
        InToolBox(Sub()
                      Dim opening() As String = Previews()
                      d.RadioButton2.Checked = True
                      d.RadioButton6.Checked = True
                      Slide(d.TrackBar1, 20)
                      Slide(d.TrackBar2, 70)
                      Slide(d.TrackBar3, 30)
                      d.RadioButton51.Checked = True
                      ' Oval stays checked, so only Default can reset the slider moved on it.
                      Slide(d.TrackBar6, 40)
                      d.Button9.PerformClick()
                      ' The expected values are codes 3 and 0, slider parameters 0, Alpha 180,
                      ' distort and prospect 50, and orientation and turn 1.
                      Assert.Equal(New Integer() {3, 0, 0, 0, 0, 0, 0, 0, 180, 50, 50, 1, 1}, _
                                   New Integer() {d.Shape0, d.Shape1, d.shpparam1, d.shpparam2, d.shpparam3, d.shpar1, d.shpar2, d.shpar3, d.Alpha, d.distort, d.prospect, d.orientxy, d.povorxy})
                      ' RadioButton50 is the second component's opening option, just before the
                      ' mirrored RadioButton51 to 91.
                      Assert.True(d.RadioButton9.Checked And d.RadioButton50.Checked)
                      Assert.Equal(opening, Previews())
                  End Sub)
    End Sub

    ''' <summary>
    ''' Opens the picker from a Help button and clicks its picture at (x, y).
    ''' </summary>
    Private Shared Sub Pick(ByVal help As Button, ByVal x As Integer, ByVal y As Integer)
        ' The mouse press goes to the picker window itself, and is queued before the click that
        ' opens it.
        WhenModal(Sub(picker) Mouse(picker, "MouseDown", MouseButtons.Left, x, y))
        help.PerformClick()
    End Sub

    <Fact>
    Public Sub HelpButtonsCheckTheOptionAtThePickedCell()
        InToolBox(Sub()
                      ' Second cell of the first row: the first component's Rombus, with its slider defaults.
                      Pick(d.Button4, 35, 5)
                      Assert.True(d.RadioButton8.Checked)
                      Assert.Equal(New Integer() {1, 50}, New Integer() {d.Shape0, d.shpparam1})
                      ' Third cell of the second row: k = 16, the second component's RadioButton66.
                      Pick(d.Button5, 64, 32)
                      Assert.True(d.RadioButton66.Checked)
                      ' Picking for the second component leaves the first component's choice
                      ' alone.
                      Assert.True(d.RadioButton8.Checked)
                                End Sub)
    End Sub

    <Fact>
    Public Sub APickedCellPastTheLastOptionChangesNothing()
        InToolBox(Sub()
                      Dim before() As String = Previews()
                      ' After two picks past the last option, the options, codes and previews stay
                      ' as Default left them.
                      Pick(d.Button4, 5, 87)
                      Pick(d.Button5, 380, 87)
                      Assert.True(d.RadioButton9.Checked And d.RadioButton50.Checked)
                      Assert.Equal(New Integer() {3, 0}, New Integer() {d.Shape0, d.Shape1})
                      Assert.Equal(before, Previews())
                  End Sub)
    End Sub
End Class
