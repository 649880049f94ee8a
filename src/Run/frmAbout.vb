Namespace Run
Public Class frmAbout
    ''' <summary>
    ''' Callers keep this one form and Show it again, so closing only hides it and parks it its
    ''' own height above the screen, where the menu's slide down starts.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Hide()
        Me.Top = -Me.Height
    End Sub
End Class
End Namespace
