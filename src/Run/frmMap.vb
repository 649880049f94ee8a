Namespace Run
Public Class frmMap
    ''' <summary>
    ''' Callers keep this one form and Show it again, so closing only hides it.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Hide()
    End Sub
End Class
End Namespace
