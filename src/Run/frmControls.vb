Namespace Run
Public Class frmControls
    ''' <summary>
    ''' Callers keep this one form and Show it again, so closing only hides it and parks it below
    ''' the screen, a multiple of 8 away, where their slide up starts.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Hide()
        Me.Top = Screen.PrimaryScreen.Bounds.Bottom
    End Sub
End Class
End Namespace
