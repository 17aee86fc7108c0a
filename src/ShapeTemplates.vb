Partial Public Class ShapeTemplates
    Inherits System.Windows.Forms.Form

    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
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
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Hide only makes the form invisible and does not dispose it, so the chosen shape and slider
    ''' positions are still there when the same instance is shown again.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Hide()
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

    Private Sub RadioButton11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton11.CheckedChanged
        If (RadioButton11.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 4
            TrackBar6.Value = 50
            displ()
        End If
    End Sub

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

    Private Sub RadioButton16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton16.CheckedChanged
        If (RadioButton16.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 8
            TrackBar4.Value = 20
            TrackBar5.Value = 30
            displ()
        End If
    End Sub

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

    Private Sub RadioButton24_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton24.CheckedChanged
        If (RadioButton24.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 29
            TrackBar4.Value = 20
            TrackBar5.Value = 30
            displ()
        End If
    End Sub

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

    Private Sub RadioButton38_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton38.CheckedChanged
        If (RadioButton38.Checked = True) Then
            initial()
            ideclmode.isets.shapes = 13
            TrackBar6.Value = 50
            displ()
        End If
    End Sub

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
End Class
