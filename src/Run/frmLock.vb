' A two-step lock screen that records a password on the first panel, then swaps to a second panel
' and closes only when the same text is typed again.
Namespace Run
Public Class frmLock
    ''' <summary>
    ''' Set by btnOK_Click and compared in btnOK2_Click.
    ''' </summary>
    Dim password As String

    Private Sub frmLock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.txtPass.Focus()
        Me.AcceptButton = Me.btnOK
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If Me.txtPass.Text = "" Then
            MessageBox.Show("Please supply a password", "Password", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.txtPass.Focus()
        End If

        If Me.txtPass.Text <> "" Then
            password = Me.txtPass.Text
            Me.grpPass.Visible = False
            Me.grpPass2.Visible = True
            Me.txtPass.Clear()
            ' Moves the Enter key to the second panel's button.
            Me.AcceptButton = Me.btnOK2
            Me.txtPass2.Focus()
        End If
    End Sub

    Private Sub btnOK2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK2.Click
        If Me.txtPass2.Text <> password Then
            MessageBox.Show("Invalid Password. Please try again.", "Password", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.txtPass2.Clear()
            Me.txtPass2.Focus()
        End If

        ' After a mismatch the box was cleared above, so this sees empty text and the form stays
        ' open.
        If Me.txtPass2.Text = password Then
            Me.Close()
        End If
    End Sub
End Class
End Namespace
