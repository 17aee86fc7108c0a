Partial Public Class ShapeTemplates
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These WithEvents fields are what the Handles clauses below bind to. Assigning a different
    ''' control to one of them moves its handlers onto that control, and a handler whose field holds
    ''' Nothing simply never fires.
    ''' </summary>
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' selectshape looks the shape options up by name, as "RadioButton" followed by a number. The
    ''' first component's options must therefore stay named RadioButton7 to RadioButton48, and the
    ''' second's RadioButton50 to RadioButton91, each a direct child of its group box. If one is
    ''' renamed or moved into another container, the lookup returns Nothing and the picker fails on
    ''' that cell.
    ''' </summary>
    Friend WithEvents RadioButton91 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton90 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton89 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton88 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton87 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton86 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton85 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton84 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton83 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton82 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton81 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton80 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton79 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton78 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton77 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton76 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton75 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton74 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton73 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton72 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton71 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton70 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton69 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton68 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton67 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton66 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton65 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton64 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton63 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton62 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton61 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton60 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton59 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton58 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton57 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton56 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton55 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton54 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton53 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton52 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton51 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton50 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton48 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton47 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton46 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton45 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton44 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton43 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton42 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton41 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton40 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton39 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton38 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton37 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton36 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton35 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton34 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton33 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton32 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton31 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton30 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton29 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton28 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton27 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton26 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton25 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton24 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton23 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton22 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton21 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton20 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton19 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton18 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton17 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton16 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton15 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    ''' <summary>
    ''' The nine sliders form three sets. TrackBar1 to TrackBar3 drive Rotation, Distortion and
    ''' Perspective for every preview. TrackBar4 to TrackBar6 hold the first component's parameters,
    ''' and TrackBar7 to TrackBar9 hold the second's. Every default an option assigns must fit the
    ''' target slider's Minimum and Maximum.
    ''' </summary>
    Friend WithEvents TrackBar9 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar8 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar7 As System.Windows.Forms.TrackBar
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TrackBar6 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar5 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar4 As System.Windows.Forms.TrackBar
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TrackBar3 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' RadioButton3 to RadioButton6 are read only through povorxy, and RadioButton1 only through
    ''' orientxy. Their CheckedChanged handlers do nothing but redraw, because the choice is read
    ''' again each time a preview is generated.
    ''' </summary>
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Each preview is generated at its own box's current Width and Height. A box resized at run
    ''' time therefore shows the new scale only after the next redraw.
    ''' </summary>
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Only three option handlers assign this field, with the values 12, 13 and 16, and no other
    ''' code here writes it.
    ''' </summary>
    Dim radbutnumber As Integer

    Public Sub New()
        ' Вызов требуется для конструктора форм Windows Forms.
        InitializeComponent()
        ' The option handlers run inside InitializeComponent before the picture boxes and the
        ' Rotation slider get their sizes and values, so the previews are drawn again here.
        displ()
    End Sub

    ''' <summary>
    ''' Unlike the parameter properties, the two shape codes are not read from a control but from
    ''' the shared isets. They report whatever the option handlers, Button9 or displ last stored
    ''' there.
    ''' </summary>
    ReadOnly Property Shape0() As Integer
        Get
            Shape0 = ideclmode.isets.shapes
        End Get
    End Property
    ReadOnly Property Shape1() As Integer
        Get
            Shape1 = ideclmode.isets.shapes1
        End Get
    End Property
    ''' <summary>
    ''' The parameter properties read the sliders live, not the isets.shpparam and isets.shpar
    ''' fields, which initial and initial1 only ever set to zero. A caller gets the defaults the
    ''' chosen shape applied plus any later user moves, including values held by sliders that the
    ''' shape has hidden.
    ''' </summary>
    ReadOnly Property shpparam1() As Integer
        Get
            shpparam1 = TrackBar4.Value
        End Get
    End Property
    ReadOnly Property shpparam2() As Integer
        Get
            shpparam2 = TrackBar5.Value
        End Get
    End Property
    ReadOnly Property shpparam3() As Integer
        Get
            shpparam3 = TrackBar6.Value
        End Get
    End Property
    ''' <summary>
    ''' shpar1 to shpar3 are the second component's counterparts of shpparam1 to shpparam3, read
    ''' from TrackBar7 to TrackBar9 in the same way.
    ''' </summary>
    ReadOnly Property shpar1() As Integer
        Get
            shpar1 = TrackBar7.Value
        End Get
    End Property
    ReadOnly Property shpar2() As Integer
        Get
            shpar2 = TrackBar8.Value
        End Get
    End Property
    ReadOnly Property shpar3() As Integer
        Get
            shpar3 = TrackBar9.Value
        End Get
    End Property
    ''' <summary>
    ''' Alpha, distort and prospect report raw slider positions. The "0" buttons put Rotation at
    ''' midlleofangle and Distortion and Perspective at 50, so the neutral setting of these sliders
    ''' is not the value 0.
    ''' </summary>
    ReadOnly Property Alpha() As Integer
        Get
            Alpha = TrackBar1.Value
        End Get
    End Property
    ReadOnly Property distort() As Integer
        Get
            distort = TrackBar2.Value
        End Get
    End Property
    ReadOnly Property prospect() As Integer
        Get
            prospect = TrackBar3.Value
        End Get
    End Property
    ''' <summary>
    ''' Only RadioButton1 is tested. Checked gives 1, and any other state, RadioButton2 checked or
    ''' nothing checked, gives 0 through the Else.
    ''' </summary>
    ReadOnly Property orientxy() As Integer
        Get
            If RadioButton1.Checked = True Then
                orientxy = 1
            Else
                orientxy = 0
            End If
        End Get
    End Property
    ''' <summary>
    ''' The options are tested in the order 6, 5, 4, and the first checked one wins. For example,
    ''' RadioButton5 checked gives 3. RadioButton3 has no branch of its own and falls through to the
    ''' Else with 1, as does a state with none of them checked.
    ''' </summary>
    ReadOnly Property povorxy() As Integer
        Get
            If RadioButton6.Checked = True Then
                povorxy = 4
            ElseIf RadioButton5.Checked = True Then
                povorxy = 3
            ElseIf RadioButton4.Checked = True Then
                povorxy = 2
            Else
                povorxy = 1
            End If
        End Get
    End Property

    ''' <summary>
    ''' Draws the previews from the sliders: PictureBox1 the sum of both components, PictureBox2
    ''' the first alone and PictureBox3 the second alone. A component left out is given as code 0
    ''' with parameters 0, which adds nothing to the sum.
    ''' </summary>
    Private Sub displ()
        ' The codes are copied before drawing because each displpic call passes its own pair to
        ' MainInput, and the last call, for PictureBox3, passes 0 as the first code. Without these
        ' copies and the write-back below, isets.shapes would read 0 after every redraw.
        Dim shapes As Integer = ideclmode.isets.shapes
        Dim shapes1 As Integer = ideclmode.isets.shapes1
        displpic(PictureBox1, shapes, shapes1, TrackBar4.Value, TrackBar5.Value, TrackBar6.Value, TrackBar7.Value, TrackBar8.Value, TrackBar9.Value)
        ' The single-component previews pass 0 for the other code and its three parameters.
        ' PictureBox2 and PictureBox3 then show the two terms that PictureBox1 combines, all under
        ' the same transform settings.
        displpic(PictureBox2, shapes, 0, TrackBar4.Value, TrackBar5.Value, TrackBar6.Value, 0, 0, 0)
        displpic(PictureBox3, 0, shapes1, 0, 0, 0, TrackBar7.Value, TrackBar8.Value, TrackBar9.Value)
        ' MainInput wrote the codes of the last preview into isets.
        ideclmode.isets.shapes = shapes
        ideclmode.isets.shapes1 = shapes1
    End Sub

    ''' <summary>
    ''' Generates one outline at the picture box size and fits it, rotated and distorted, into the
    ''' box with a 5 pixel margin.
    ''' </summary>
    Private Sub displpic(ByVal picBox As PictureBox, ByVal shapes As Integer, ByVal shapes1 As Integer, _
                         ByVal shpparam1 As Integer, ByVal shpparam2 As Integer, ByVal shpparam3 As Integer, _
                         ByVal shpar1 As Integer, ByVal shpar2 As Integer, ByVal shpar3 As Integer)
        Dim width As Integer = picBox.Width
        Dim height As Integer = picBox.Height
        ' The last five arguments are read through this form's properties at each call. The three
        ' previews drawn by one displ therefore share orientation, rotation direction, Alpha,
        ' perspective and distortion; only codes and parameters differ between them.
        ig.MainInput(width, width, height, 0, 0, shapes, shapes1, shpparam1, shpparam2, shpparam3, _
                     shpar1, shpar2, shpar3, orientxy, povorxy, Alpha, prospect, distort)
        Dim i As Integer
        Dim minx, miny, maxx, maxy As Integer
        ' The bounds start from point 0 instead of sentinel values, and the loop widens them over
        ' points 1 to linelength. The outline read from resultX and resultY thus has linelength +
        ' 1 points. With linelength 0 the loop does not run and both extents are 0.
        minx = ig.resultX(0)
        maxx = minx
        miny = ig.resultY(0)
        maxy = miny
        For i = 1 To ig.linelength
            minx = Math.Min(minx, ig.resultX(i))
            maxx = Math.Max(maxx, ig.resultX(i))
            miny = Math.Min(miny, ig.resultY(i))
            maxy = Math.Max(maxy, ig.resultY(i))
        Next
        ' In VB, / is floating division, so k is fractional. Math.Max with 1 keeps a flat extent
        ' from dividing by zero, leaving the other axis to decide the scale. Example: a 200 by 100
        ' box with x spanning 0 to 400 and y spanning 0 to 100 gives k = Min(190 / 400, 90 / 100)
        ' = 0.475. Subtracting 10 leaves a 5 pixel margin on each side.
        Dim k As Double = Math.Min((width - 10) / Math.Max(maxx - minx, 1), (height - 10) / Math.Max(maxy - miny, 1))
        ' Centres the scaled outline. Continuing the example, dx = (200 - 400 * 0.475) / 2 = 5 and
        ' dy = (100 - 100 * 0.475) / 2 = 26.25, so the width fills the box less its margins and
        ' the height is centred. An outline with zero extent on both axes lands in the middle of
        ' the box.
        Dim dx As Double = (width - (maxx - minx) * k) / 2
        Dim dy As Double = (height - (maxy - miny) * k) / 2
        ' A VB array bound is the last index, so this array holds linelength + 1 points, one for
        ' each result index.
        Dim pnt(ig.linelength) As Point
        For i = 0 To ig.linelength
            ' Point coordinates are Integer, so the Double sums are converted implicitly. The
            ' conversion rounds to the nearest integer, with halves going to the even neighbour:
            ' the example's 26.25 becomes 26, and 2.5 would become 2.
            pnt(i).X = dx + (ig.resultX(i) - minx) * k
            pnt(i).Y = dy + (ig.resultY(i) - miny) * k
        Next
        ' A fresh bitmap on each redraw leaves no trace of the previous outline. Clearing it to
        ' the box's BackColor makes the unused area match the box itself.
        Dim buffer As New Bitmap(width, height)
        Dim g As Graphics = Graphics.FromImage(buffer)
        g.Clear(picBox.BackColor)
        ' DrawLines joins consecutive points only and does not connect the last point back to the
        ' first, so a closed outline must end on its starting point. It throws ArgumentException
        ' for fewer than two points, so linelength must be at least 1.
        g.DrawLines(Pens.Black, pnt)
        ' The Graphics is released before the bitmap is handed over, and the bitmap itself lives
        ' on as the box's Image.
        g.Dispose()
        picBox.Image = buffer
    End Sub

    ''' <summary>
    ''' Ending ShowDialog through DialogResult hides the form and does not dispose it, so the
    ''' chosen shape and slider positions are still there when the same instance is shown again;
    ''' a plain Hide leaves the owner disabled under Mono.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub
    ''' <summary>
    ''' Resets the three shape sliders before a shape applies its own defaults. Visibility is
    ''' restored first because the previously chosen shape may have hidden some of them. Each
    ''' handler relies on this, so it only ever hides sliders and never has to show one again.
    ''' </summary>
    Private Sub initial()
        TrackBar4.Visible = True
        TrackBar5.Visible = True
        TrackBar6.Visible = True
        ' Setting a TrackBar.Value outside its Minimum..Maximum range throws
        ' ArgumentOutOfRangeException, so 0 and every default assigned below must lie within each
        ' slider's range.
        TrackBar4.Value = 0
        TrackBar5.Value = 0
        TrackBar6.Value = 0
        ' The shared parameters are zeroed here. The defaults the handlers set afterwards are
        ' written only to the sliders, not to these fields.
        ideclmode.isets.shpparam1 = 0
        ideclmode.isets.shpparam2 = 0
        ideclmode.isets.shpparam3 = 0
    End Sub

    ''' <summary>
    ''' This is the counterpart of initial for the second set of sliders (7 to 9) and the shpar
    ''' fields. It is used by the option that sets shapes1 instead of shapes.
    ''' </summary>
    Private Sub initial1()
        TrackBar7.Visible = True
        TrackBar8.Visible = True
        TrackBar9.Visible = True
        TrackBar7.Value = 0
        TrackBar8.Value = 0
        TrackBar9.Value = 0
        ideclmode.isets.shpar1 = 0
        ideclmode.isets.shpar2 = 0
        ideclmode.isets.shpar3 = 0
    End Sub

    ''' <summary>
    ''' Every shape handler follows one order. initial comes first so its zeros cannot overwrite the
    ''' shape's defaults. The shape code and slider defaults come next. displ comes last so the
    ''' preview is drawn from the new values.
    ''' </summary>
    Private Sub RadioButton7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton7.CheckedChanged
        ' CheckedChanged fires both when an option becomes checked and when it becomes unchecked.
        ' This test makes the reset and redraw run only once, for the newly selected option.
        If (RadioButton7.Checked = True) Then
            initial()
            ' Across these handlers the shape codes 0 through 41 are each assigned by exactly one
            ' option. Codes do not follow button numbers, so a new option needs a code not already
            ' taken.
            ideclmode.isets.shapes = 0
            displ()
        End If
    End Sub
    ''' <summary>
    ''' Code 1 is the only first-component shape that starts all three sliders at 50 and leaves all
    ''' of them visible. RadioButton51 applies the same values to the second component.
    ''' </summary>
    Private Sub RadioButton8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton8.CheckedChanged
        If (RadioButton8.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 1
            ' Here all three sliders start at the midpoint value 50.
            TrackBar4.Value = 50
            TrackBar5.Value = 50
            TrackBar6.Value = 50
            displ()
        End If
    End Sub

    ''' <summary>
    ''' This option stores code 3 while the next one stores 2, so the code cannot be worked out from
    ''' the button number.
    ''' </summary>
    Private Sub RadioButton9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton9.CheckedChanged
        If (RadioButton9.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 3
            displ()
        End If
    End Sub

    Private Sub RadioButton10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton10.CheckedChanged
        If (RadioButton10.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 2
            TrackBar4.Value = 20
            TrackBar5.Value = 30
            ' A hidden slider keeps whatever value it has. It still holds 0 from initial.
            TrackBar6.Visible = False
            displ()
        End If
    End Sub

    ''' <summary>
    ''' Only the third slider moves, to 50. The first two stay visible at the 0 that initial left.
    ''' </summary>
    Private Sub RadioButton11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton11.CheckedChanged
        If (RadioButton11.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 4
            TrackBar6.Value = 50
            displ()
        End If
    End Sub

    ''' <summary>
    ''' RadioButton10, RadioButton14 and RadioButton28 apply the same 20 and 30 defaults and also
    ''' hide the third slider at 0. These four options differ only in the code they store.
    ''' </summary>
    Private Sub RadioButton12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton12.CheckedChanged
        If (RadioButton12.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 6
            TrackBar4.Value = 20
            TrackBar5.Value = 30
            TrackBar6.Visible = False
            displ()
        End If
    End Sub

    ''' <summary>
    ''' The first slider is left at 0 but stays visible; only the second slider gets a default.
    ''' </summary>
    Private Sub RadioButton13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton13.CheckedChanged
        If (RadioButton13.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 7
            TrackBar5.Value = 50
            TrackBar6.Visible = False
            displ()
        End If
    End Sub

    Private Sub RadioButton14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton14.CheckedChanged
        If (RadioButton14.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 9
            TrackBar4.Value = 20
            TrackBar5.Value = 30
            TrackBar6.Visible = False
            displ()
        End If
    End Sub

    ''' <summary>
    ''' This is the only option of the first group that puts 25 on the third slider. Its counterpart
    ''' RadioButton58 repeats the 20, 30 and 25.
    ''' </summary>
    Private Sub RadioButton15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton15.CheckedChanged
        If (RadioButton15.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 5
            TrackBar4.Value = 20
            TrackBar5.Value = 30
            TrackBar6.Value = 25
            displ()
        End If
    End Sub

    ''' <summary>
    ''' Unlike RadioButton10, this option keeps the third slider visible, still at the 0 from
    ''' initial.
    ''' </summary>
    Private Sub RadioButton16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton16.CheckedChanged
        If (RadioButton16.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 8
            TrackBar4.Value = 20
            TrackBar5.Value = 30
            displ()
        End If
    End Sub

    ''' <summary>
    ''' The second slider defaults to 50 here rather than 30, and the third is hidden at 0.
    ''' </summary>
    Private Sub RadioButton17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton17.CheckedChanged
        If (RadioButton17.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 10
            TrackBar4.Value = 20
            TrackBar5.Value = 50
            TrackBar6.Visible = False
            displ()
        End If
    End Sub

    Private Sub RadioButton18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton18.CheckedChanged
        ' This assignment sits before the Checked test, so radbutnumber is set when this option is
        ' unchecked as well as when it is checked.
        radbutnumber = 12
        If (RadioButton18.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 11
            TrackBar4.Value = 20
            TrackBar5.Value = 25
            TrackBar6.Value = 50
            displ()
        End If
    End Sub

    Private Sub RadioButton19_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton19.CheckedChanged
        ' As with the option above, radbutnumber is set on both the check and the uncheck event.
        radbutnumber = 13
        If (RadioButton19.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 20
            TrackBar4.Value = 20
            TrackBar5.Value = 30
            TrackBar6.Value = 50
            ' Values 30 and 50 are set and then hidden, so these two sliders carry defaults the
            ' user cannot see or move while this shape is selected.
            TrackBar5.Visible = False
            TrackBar6.Visible = False
            displ()
        End If
    End Sub

    ''' <summary>
    ''' The third slider is given 50 before it is hidden, so the preview receives 50 from it. A
    ''' slider hidden straight after initial would pass 0 instead.
    ''' </summary>
    Private Sub RadioButton20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton20.CheckedChanged
        If (RadioButton20.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 21
            TrackBar4.Value = 50
            TrackBar5.Value = 50
            TrackBar6.Value = 50
            TrackBar6.Visible = False
            displ()
        End If
    End Sub

    ''' <summary>
    ''' This shape hides all three sliders. Their values are still set, and the third keeps 50 while
    ''' hidden.
    ''' </summary>
    Private Sub RadioButton21_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton21.CheckedChanged
        If (RadioButton21.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 22
            TrackBar4.Value = 0
            TrackBar5.Value = 0
            TrackBar6.Value = 50
            TrackBar4.Visible = False
            TrackBar5.Visible = False
            TrackBar6.Visible = False
            displ()
        End If
    End Sub

    Private Sub RadioButton22_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton22.CheckedChanged
        ' radbutnumber is set here before the Checked test too, so it also changes when this
        ' option loses its check.
        radbutnumber = 16
        If (RadioButton22.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 23
            ' At 70 this default sits higher than the usual 20 of the first slider.
            TrackBar4.Value = 70
            TrackBar5.Value = 50
            TrackBar6.Value = 50
            TrackBar6.Visible = False
            displ()
        End If
    End Sub

    ''' <summary>
    ''' This follows the option above, with 40 on the first slider. The hidden third slider still
    ''' passes its 50 into the preview.
    ''' </summary>
    Private Sub RadioButton23_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton23.CheckedChanged
        If (RadioButton23.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 28
            TrackBar4.Value = 40
            TrackBar5.Value = 50
            TrackBar6.Value = 50
            TrackBar6.Visible = False
            displ()
        End If
    End Sub

    ''' <summary>
    ''' RadioButton16, RadioButton26, RadioButton30, RadioButton32 and RadioButton33 apply the same
    ''' 20 and 30. Each leaves the third slider visible at 0.
    ''' </summary>
    Private Sub RadioButton24_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton24.CheckedChanged
        If (RadioButton24.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 29
            TrackBar4.Value = 20
            TrackBar5.Value = 30
            displ()
        End If
    End Sub

    ''' <summary>
    ''' Only the second slider gets a default. The first and third stay visible at 0.
    ''' </summary>
    Private Sub RadioButton25_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton25.CheckedChanged
        If (RadioButton25.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 30
            TrackBar5.Value = 30
            displ()
        End If
    End Sub

    Private Sub RadioButton26_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton26.CheckedChanged
        If (RadioButton26.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 31
            TrackBar4.Value = 20
            TrackBar5.Value = 30
            displ()
        End If
    End Sub

    ''' <summary>
    ''' Here the first slider gets 50 and the second 20, and the third is hidden at 0.
    ''' </summary>
    Private Sub RadioButton27_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton27.CheckedChanged
        If (RadioButton27.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 32
            TrackBar4.Value = 50
            TrackBar5.Value = 20
            TrackBar6.Visible = False
            displ()
        End If
    End Sub

    Private Sub RadioButton28_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton28.CheckedChanged
        If (RadioButton28.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 33
            TrackBar4.Value = 20
            TrackBar5.Value = 30
            TrackBar6.Visible = False
            displ()
        End If
    End Sub

    ''' <summary>
    ''' RadioButton19 applies the same 20, 30 and 50 but hides two of the sliders; here all three
    ''' stay visible.
    ''' </summary>
    Private Sub RadioButton29_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton29.CheckedChanged
        If (RadioButton29.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 34
            TrackBar4.Value = 20
            TrackBar5.Value = 30
            TrackBar6.Value = 50
            displ()
        End If
    End Sub

    Private Sub RadioButton30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton30.CheckedChanged
        If (RadioButton30.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 35
            TrackBar4.Value = 20
            TrackBar5.Value = 30
            displ()
        End If
    End Sub

    ''' <summary>
    ''' Only the first slider moves, to 50, and the other two stay visible at 0.
    ''' </summary>
    Private Sub RadioButton31_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton31.CheckedChanged
        If (RadioButton31.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 36
            TrackBar4.Value = 50
            displ()
        End If
    End Sub

    Private Sub RadioButton32_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton32.CheckedChanged
        If (RadioButton32.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 37
            TrackBar4.Value = 20
            TrackBar5.Value = 30
            displ()
        End If
    End Sub

    Private Sub RadioButton33_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton33.CheckedChanged
        If (RadioButton33.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 38
            TrackBar4.Value = 20
            TrackBar5.Value = 30
            displ()
        End If
    End Sub

    ''' <summary>
    ''' The default of 100 for the second slider requires its Maximum to be at least 100. Otherwise
    ''' setting the value throws.
    ''' </summary>
    Private Sub RadioButton34_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton34.CheckedChanged
        If (RadioButton34.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 39
            TrackBar4.Value = 20
            TrackBar5.Value = 100
            TrackBar6.Value = 50
            displ()
        End If
    End Sub

    ''' <summary>
    ''' This shape keeps all three sliders at the zeros set by initial.
    ''' </summary>
    Private Sub RadioButton35_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton35.CheckedChanged
        If (RadioButton35.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 40
            displ()
        End If
    End Sub

    ''' <summary>
    ''' Two sliders default to 70, so both TrackBar5 and TrackBar6 need a Maximum of at least 70.
    ''' </summary>
    Private Sub RadioButton36_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton36.CheckedChanged
        If (RadioButton36.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 41
            TrackBar4.Value = 50
            TrackBar5.Value = 70
            TrackBar6.Value = 70
            displ()
        End If
    End Sub

    ''' <summary>
    ''' The zeros here repeat what initial already set. Only the third slider gets a new value, 50.
    ''' </summary>
    Private Sub RadioButton37_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton37.CheckedChanged
        If (RadioButton37.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 12
            TrackBar4.Value = 0
            TrackBar5.Value = 0
            TrackBar6.Value = 50
            displ()
        End If
    End Sub

    ''' <summary>
    ''' RadioButton11, this option, RadioButton40 to RadioButton42 and RadioButton44 to
    ''' RadioButton47 share one pattern, with codes 4, 13, 15, 16, 17, 19, 24, 25 and 26. Only the
    ''' third slider moves, to 50, and all three stay visible.
    ''' </summary>
    Private Sub RadioButton38_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton38.CheckedChanged
        If (RadioButton38.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 13
            TrackBar6.Value = 50
            displ()
        End If
    End Sub

    ''' <summary>
    ''' RadioButton7, RadioButton9, RadioButton35, RadioButton43 and RadioButton48 also set only the
    ''' code. For all of them the three sliders stay visible at 0.
    ''' </summary>
    Private Sub RadioButton39_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton39.CheckedChanged
        If (RadioButton39.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 14
            displ()
        End If
    End Sub

    Private Sub RadioButton40_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton40.CheckedChanged
        If (RadioButton40.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 15
            TrackBar6.Value = 50
            displ()
        End If
    End Sub

    Private Sub RadioButton41_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton41.CheckedChanged
        If (RadioButton41.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 16
            TrackBar6.Value = 50
            displ()
        End If
    End Sub

    Private Sub RadioButton42_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton42.CheckedChanged
        If (RadioButton42.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 17
            TrackBar6.Value = 50
            displ()
        End If
    End Sub

    Private Sub RadioButton43_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton43.CheckedChanged
        If (RadioButton43.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 18
            displ()
        End If
    End Sub

    Private Sub RadioButton44_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton44.CheckedChanged
        If (RadioButton44.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 19
            TrackBar6.Value = 50
            displ()
        End If
    End Sub

    Private Sub RadioButton45_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton45.CheckedChanged
        If (RadioButton45.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 24
            TrackBar6.Value = 50
            displ()
        End If
    End Sub

    Private Sub RadioButton46_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton46.CheckedChanged
        If (RadioButton46.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 25
            TrackBar6.Value = 50
            displ()
        End If
    End Sub

    Private Sub RadioButton47_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton47.CheckedChanged
        If (RadioButton47.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 26
            TrackBar6.Value = 50
            displ()
        End If
    End Sub

    ''' <summary>
    ''' This is the last option of the first group. Picker cell 41, column 14 of row 3, maps to
    ''' RadioButton7 + 41, which is this one.
    ''' </summary>
    Private Sub RadioButton48_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton48.CheckedChanged
        If (RadioButton48.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 27
            displ()
        End If
    End Sub


    ''' <summary>
    ''' This option writes shapes1 and resets only sliders 7 to 9. It leaves shapes and sliders 4 to
    ''' 6 as they were.
    ''' </summary>
    Private Sub RadioButton50_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton50.CheckedChanged
        If (RadioButton50.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 0
            displ()
        End If
    End Sub

    ''' <summary>
    ''' orientxy reads RadioButton1 when the preview is generated, so checking it needs no stored
    ''' state, only a redraw.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If (RadioButton1.Checked = True) Then
            displ()
        End If
    End Sub

    ''' <summary>
    ''' With RadioButton2 checked, orientxy returns 0 through its Else.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If (RadioButton2.Checked = True) Then
            displ()
        End If
    End Sub

    ''' <summary>
    ''' povorxy has no branch for RadioButton3, so this option yields 1 through the Else.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        If (RadioButton3.Checked = True) Then
            displ()
        End If
    End Sub

    ''' <summary>
    ''' povorxy yields 2 while this option is checked.
    ''' </summary>
    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        If (RadioButton4.Checked = True) Then
            displ()
        End If
    End Sub

    ''' <summary>
    ''' povorxy yields 3 while this option is checked.
    ''' </summary>
    Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
        If (RadioButton5.Checked = True) Then
            displ()
        End If
    End Sub

    ''' <summary>
    ''' povorxy tests this option first and yields 4 while it is checked.
    ''' </summary>
    Private Sub RadioButton6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton6.CheckedChanged
        If (RadioButton6.Checked = True) Then
            displ()
        End If
    End Sub

    ''' <summary>
    ''' Scroll is raised by a user's move only, not by the values the option handlers set.
    ''' </summary>
    Private Sub TrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll, TrackBar2.Scroll, TrackBar3.Scroll, TrackBar4.Scroll, TrackBar5.Scroll, TrackBar6.Scroll, TrackBar7.Scroll, TrackBar8.Scroll, TrackBar9.Scroll
        ' A move of any slider redraws all three previews. Every preview reads the transform
        ' sliders, and PictureBox1 also reads both parameter sets.
        displ()
    End Sub

    ''' <summary>
    ''' The "0" buttons set Rotation, Distortion and Perspective back to the values that change
    ''' nothing.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Setting Value from code does not raise Scroll, so the redraw is called explicitly here.
        ' midlleofangle must lie within TrackBar1's range, or the assignment throws.
        TrackBar1.Value = midlleofangle
        displ()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Distortion returns to 50, the same value Button9 restores.
        TrackBar2.Value = 50
        displ()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Perspective returns to 50, the same value Button9 restores.
        TrackBar3.Value = 50
        displ()
    End Sub

    ''' <summary>
    ''' Brings back the state the dialog opens in. The options' handlers do not run when their
    ''' option is checked already, so their defaults are set here too.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ' Each assignment here that changes a check runs that option's handler, which redraws, so
        ' intermediate previews may be drawn before the final one. The transform is reset before
        ' RadioButton9 and RadioButton50 are checked, so the shape handlers fired by those lines
        ' already draw with it.
        RadioButton1.Checked = True
        RadioButton3.Checked = True
        TrackBar1.Value = midlleofangle
        TrackBar2.Value = 50
        TrackBar3.Value = 50
        RadioButton9.Checked = True
        RadioButton50.Checked = True
        ' initial and initial1 run after the option checks. Sliders hidden by an earlier shape are
        ' then shown again even when those options were already checked and their handlers stayed
        ' silent.
        initial()
        initial1()
        ideclmode.isets.shapes = 3
        ideclmode.isets.shapes1 = 0
        displ()
    End Sub

    ''' <summary>
    ''' The Help buttons open the picker for their component and check the option at the clicked
    ''' cell, counting the component's options in the order of their numbers.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' PanelNumber is set before ShowDialog so the picker opens on the first component's set.
        ' The modal call blocks until the picker closes, and only an OK result changes the
        ' selection.
        shapeselect.PanelNumber = 1
        If shapeselect.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            selectshape(GroupBox3, 7)
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        shapeselect.PanelNumber = 2
        If shapeselect.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            ' The second group starts at RadioButton50, so picker cell k checks RadioButton(50 +
            ' k).
            selectshape(GroupBox4, 50)
        End If
    End Sub

    ''' <summary>
    ''' Checks option firstnumber + k of the group for the picker's cell k; a cell past the 42
    ''' options changes nothing. Checking runs the option's own handler.
    ''' </summary>
    Private Sub selectshape(ByVal group As GroupBox, ByVal firstnumber As Integer)
        ' Cells are counted row by row on a grid 14 wide, from 1-based shX and shY. For example,
        ' shX 3 and shY 2 give k = (2 - 1) * 14 + (3 - 1) = 16, which checks RadioButton23 in the
        ' first group or RadioButton66 in the second, both storing code 28. shY 4 with shX 1 gives
        ' 42 and is ignored.
        Dim k As Integer = (shapeselect.shY - 1) * 14 + (shapeselect.shX - 1)
        If k < 42 Then
            ' The name is looked up among the group's direct children only. A missing name yields
            ' Nothing, and the Checked assignment then throws NullReferenceException. Checking an
            ' option that is already checked raises no CheckedChanged, so its defaults are not
            ' applied again.
            CType(group.Controls("RadioButton" & (firstnumber + k)), RadioButton).Checked = True
        End If
    End Sub

    ''' <summary>
    ''' The second component's options are the counterparts of the first's at the same place,
    ''' RadioButton(50 + k) of RadioButton(7 + k), writing shapes1 and sliders 7 to 9.
    ''' </summary>
    Private Sub RadioButton51_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton51.CheckedChanged
        ' Code 1 with all three sliders at 50 matches RadioButton8 in the first group.
        If (RadioButton51.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 1
            TrackBar7.Value = 50
            TrackBar8.Value = 50
            TrackBar9.Value = 50
            displ()
        End If
    End Sub

    ''' <summary>
    ''' Code 3 with no defaults mirrors RadioButton9. All three second-component sliders stay
    ''' visible at 0.
    ''' </summary>
    Private Sub RadioButton52_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton52.CheckedChanged
        If (RadioButton52.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 3
            displ()
        End If
    End Sub

    ''' <summary>
    ''' TrackBar9 is hidden while still at the 0 from initial1, so the preview receives 0 from it.
    ''' </summary>
    Private Sub RadioButton53_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton53.CheckedChanged
        If (RadioButton53.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 2
            TrackBar7.Value = 20
            TrackBar8.Value = 30
            TrackBar9.Visible = False
            displ()
        End If
    End Sub

    Private Sub RadioButton54_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton54.CheckedChanged
        If (RadioButton54.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 4
            TrackBar9.Value = 50
            displ()
        End If
    End Sub

    Private Sub RadioButton55_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton55.CheckedChanged
        If (RadioButton55.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 6
            TrackBar7.Value = 20
            TrackBar8.Value = 30
            TrackBar9.Visible = False
            displ()
        End If
    End Sub

    Private Sub RadioButton56_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton56.CheckedChanged
        If (RadioButton56.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 7
            TrackBar8.Value = 50
            TrackBar9.Visible = False
            displ()
        End If
    End Sub

    Private Sub RadioButton57_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton57.CheckedChanged
        If (RadioButton57.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 9
            TrackBar7.Value = 20
            TrackBar8.Value = 30
            TrackBar9.Visible = False
            displ()
        End If
    End Sub

    Private Sub RadioButton58_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton58.CheckedChanged
        If (RadioButton58.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 5
            TrackBar7.Value = 20
            TrackBar8.Value = 30
            TrackBar9.Value = 25
            displ()
        End If
    End Sub

    Private Sub RadioButton59_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton59.CheckedChanged
        If (RadioButton59.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 8
            TrackBar7.Value = 20
            TrackBar8.Value = 30
            displ()
        End If
    End Sub

    Private Sub RadioButton60_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton60.CheckedChanged
        If (RadioButton60.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 10
            TrackBar7.Value = 20
            TrackBar8.Value = 50
            TrackBar9.Visible = False
            displ()
        End If
    End Sub

    Private Sub RadioButton61_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton61.CheckedChanged
        If (RadioButton61.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 11
            TrackBar7.Value = 20
            TrackBar8.Value = 25
            TrackBar9.Value = 50
            displ()
        End If
    End Sub

    ''' <summary>
    ''' This is the counterpart of RadioButton19, except that it leaves radbutnumber alone.
    ''' TrackBar8 and TrackBar9 carry 30 and 50 while hidden.
    ''' </summary>
    Private Sub RadioButton62_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton62.CheckedChanged
        If (RadioButton62.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 20
            TrackBar7.Value = 20
            TrackBar8.Value = 30
            TrackBar9.Value = 50
            TrackBar8.Visible = False
            TrackBar9.Visible = False
            displ()
        End If
    End Sub

    ''' <summary>
    ''' TrackBar9 receives 50 before it is hidden, so that value still reaches the preview.
    ''' </summary>
    Private Sub RadioButton63_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton63.CheckedChanged
        If (RadioButton63.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 21
            TrackBar7.Value = 50
            TrackBar8.Value = 50
            TrackBar9.Value = 50
            TrackBar9.Visible = False
            displ()
        End If
    End Sub

    ''' <summary>
    ''' All three sliders are hidden, and the third still passes its 50 into the preview.
    ''' </summary>
    Private Sub RadioButton64_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton64.CheckedChanged
        If (RadioButton64.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 22
            TrackBar7.Value = 0
            TrackBar8.Value = 0
            TrackBar9.Value = 50
            TrackBar7.Visible = False
            TrackBar8.Visible = False
            TrackBar9.Visible = False
            displ()
        End If
    End Sub

    ''' <summary>
    ''' TrackBar7 defaults to 70, matching RadioButton22, so its Maximum must be at least 70.
    ''' </summary>
    Private Sub RadioButton65_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton65.CheckedChanged
        If (RadioButton65.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 23
            TrackBar7.Value = 70
            TrackBar8.Value = 50
            TrackBar9.Value = 50
            TrackBar9.Visible = False
            displ()
        End If
    End Sub

    Private Sub RadioButton66_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton66.CheckedChanged
        If (RadioButton66.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 28
            TrackBar7.Value = 40
            TrackBar8.Value = 50
            TrackBar9.Value = 50
            TrackBar9.Visible = False
            displ()
        End If
    End Sub

    Private Sub RadioButton67_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton67.CheckedChanged
        If (RadioButton67.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 29
            TrackBar7.Value = 20
            TrackBar8.Value = 30
            displ()
        End If
    End Sub

    Private Sub RadioButton68_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton68.CheckedChanged
        If (RadioButton68.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 30
            TrackBar8.Value = 30
            displ()
        End If
    End Sub

    Private Sub RadioButton69_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton69.CheckedChanged
        If (RadioButton69.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 31
            TrackBar7.Value = 20
            TrackBar8.Value = 30
            displ()
        End If
    End Sub

    Private Sub RadioButton70_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton70.CheckedChanged
        If (RadioButton70.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 32
            TrackBar7.Value = 50
            TrackBar8.Value = 20
            TrackBar9.Visible = False
            displ()
        End If
    End Sub

    Private Sub RadioButton71_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton71.CheckedChanged
        If (RadioButton71.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 33
            TrackBar7.Value = 20
            TrackBar8.Value = 30
            TrackBar9.Visible = False
            displ()
        End If
    End Sub

    Private Sub RadioButton72_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton72.CheckedChanged
        If (RadioButton72.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 34
            TrackBar7.Value = 20
            TrackBar8.Value = 30
            TrackBar9.Value = 50
            displ()
        End If
    End Sub

    Private Sub RadioButton73_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton73.CheckedChanged
        If (RadioButton73.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 35
            TrackBar7.Value = 20
            TrackBar8.Value = 30
            displ()
        End If
    End Sub

    Private Sub RadioButton74_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton74.CheckedChanged
        If (RadioButton74.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 36
            TrackBar7.Value = 50
            displ()
        End If
    End Sub

    Private Sub RadioButton75_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton75.CheckedChanged
        If (RadioButton75.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 37
            TrackBar7.Value = 20
            TrackBar8.Value = 30
            displ()
        End If
    End Sub

    Private Sub RadioButton76_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton76.CheckedChanged
        If (RadioButton76.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 38
            TrackBar7.Value = 20
            TrackBar8.Value = 30
            displ()
        End If
    End Sub

    ''' <summary>
    ''' The default of 100 on TrackBar8 requires its Maximum to be at least 100, or setting the
    ''' value throws.
    ''' </summary>
    Private Sub RadioButton77_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton77.CheckedChanged
        If (RadioButton77.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 39
            TrackBar7.Value = 20
            TrackBar8.Value = 100
            TrackBar9.Value = 50
            displ()
        End If
    End Sub

    Private Sub RadioButton78_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton78.CheckedChanged
        If (RadioButton78.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 40
            displ()
        End If
    End Sub

    ''' <summary>
    ''' TrackBar8 and TrackBar9 both default to 70, so each needs a Maximum of at least 70.
    ''' </summary>
    Private Sub RadioButton79_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton79.CheckedChanged
        If (RadioButton79.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 41
            TrackBar7.Value = 50
            TrackBar8.Value = 70
            TrackBar9.Value = 70
            displ()
        End If
    End Sub

    ''' <summary>
    ''' The zeros repeat what initial1 already set; only TrackBar9 gets a new value.
    ''' </summary>
    Private Sub RadioButton80_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton80.CheckedChanged
        If (RadioButton80.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 12
            TrackBar7.Value = 0
            TrackBar8.Value = 0
            TrackBar9.Value = 50
            displ()
        End If
    End Sub

    Private Sub RadioButton81_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton81.CheckedChanged
        If (RadioButton81.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 13
            TrackBar9.Value = 50
            displ()
        End If
    End Sub

    Private Sub RadioButton82_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton82.CheckedChanged
        If (RadioButton82.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 14
            displ()
        End If
    End Sub

    Private Sub RadioButton83_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton83.CheckedChanged
        If (RadioButton83.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 15
            TrackBar9.Value = 50
            displ()
        End If
    End Sub

    Private Sub RadioButton84_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton84.CheckedChanged
        If (RadioButton84.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 16
            TrackBar9.Value = 50
            displ()
        End If
    End Sub

    Private Sub RadioButton85_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton85.CheckedChanged
        If (RadioButton85.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 17
            TrackBar9.Value = 50
            displ()
        End If
    End Sub

    Private Sub RadioButton86_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton86.CheckedChanged
        If (RadioButton86.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 18
            displ()
        End If
    End Sub

    Private Sub RadioButton87_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton87.CheckedChanged
        If (RadioButton87.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 19
            TrackBar9.Value = 50
            displ()
        End If
    End Sub

    Private Sub RadioButton88_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton88.CheckedChanged
        If (RadioButton88.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 24
            TrackBar9.Value = 50
            displ()
        End If
    End Sub

    Private Sub RadioButton89_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton89.CheckedChanged
        If (RadioButton89.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 25
            TrackBar9.Value = 50
            displ()
        End If
    End Sub

    Private Sub RadioButton90_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton90.CheckedChanged
        If (RadioButton90.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 26
            TrackBar9.Value = 50
            displ()
        End If
    End Sub

    ''' <summary>
    ''' This is the last option of the second group, reached from picker cell 41 as RadioButton50 +
    ''' 41.
    ''' </summary>
    Private Sub RadioButton91_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton91.CheckedChanged
        If (RadioButton91.Checked = True) Then
            initial1()
            ideclmode.isets.shapes1 = 27
            displ()
        End If
    End Sub
End Class
