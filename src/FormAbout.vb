Public Class FormAbout

    ''' <summary>
    ''' Hides instead of closing, so the form is not disposed and can be shown again.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Hide()
    End Sub
End Class
