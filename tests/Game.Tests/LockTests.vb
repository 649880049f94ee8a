''' <summary>
''' Checks frmLock's two-step password: btnOK takes the first entry from grpPass, then grpPass2 must
''' match it before the form closes. Empty or wrong entries keep the form open, and a mismatch shows
''' a message and clears the second box.
''' </summary>
Public Class LockTests
    Inherits Ui

    <Fact>
    Public Sub UnlocksOnlyWithTheSamePassword()
        Dim lock As New frmLock
        lock.Show()
        lock.btnOK2.PerformClick()
        Assert.True(lock.Visible)
        lock.btnOK.PerformClick()
        Assert.Equal({"Password"}, Boxes)
        Assert.True(lock.grpPass.Visible)
        lock.txtPass.Text = "secret"
        lock.btnOK.PerformClick()
        Assert.True(lock.grpPass2.Visible And Not lock.grpPass.Visible)
        lock.txtPass2.Text = "wrong"
        lock.btnOK2.PerformClick()
        Assert.Equal(2, Boxes.Count)
        Assert.Equal("", lock.txtPass2.Text)
        Assert.True(lock.Visible)
        lock.txtPass2.Text = "secret"
        lock.btnOK2.PerformClick()
        Assert.True(lock.IsDisposed)
    End Sub
End Class
