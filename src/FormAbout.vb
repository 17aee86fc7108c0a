Public Class FormAbout

    ''' <summary>
    ''' Ends ShowDialog through DialogResult, which hides the form without disposing it, so it can
    ''' be shown again; a plain Hide leaves the owner disabled under Mono.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub
End Class
