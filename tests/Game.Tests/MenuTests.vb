''' <summary>
''' Drives the real frmMenu through its buttons and uses Pump to wait while its timers slide forms
''' across the screen. StartMenu shows the menu and pumps until the slide-in settles, and it checks
''' the missing-fonts message that the base class closes along the way. Each test then checks where
''' a form ends up, which child form is open, or which buttons the lock leaves enabled.
''' </summary>
Public Class MenuTests
    Inherits Ui

    ''' <summary>Shows the real menu as Sub Main does; its Timer slides it in from the right.</summary>
    Private Function StartMenu() As frmMenu
        Dim menu As New frmMenu
        menu.Show()
        ' 1.5 seconds lets the slide-in timer bring Left to 0, and the font message box opens
        ' during that time.
        Pump(1500)
        Assert.Equal("Missing Fonts", Boxes.Last())
        Assert.Equal(0, menu.Left)
        Return menu
    End Function

    <Fact>
    Public Sub BeginGameSlidesTheGameIn()
        Dim menu = StartMenu()
        menu.btnBegin.PerformClick()
        Dim game = Open(Of frmGame)()
        Assert.Equal("1", game.lblStatus.Text)
        ' Begin opens frmGame already at Left 0, with its status showing 1.
        Assert.Equal(0, game.Left)
    End Sub

    <Fact>
    Public Sub GameExitBringsTheMenuBack()
        Dim menu = StartMenu()
        menu.btnBegin.PerformClick()
        ' After Begin the menu slides out, and 300 ms lets Timer2 reach its resting spot.
        Pump(300)
        ' Timer2 holds the menu at Right - 233, which is no multiple of 8 from either edge.
        Assert.Equal(Screen.PrimaryScreen.Bounds.Right - 233, menu.Left)
        Dim game = Open(Of frmGame)()
        ' Moved off the 8-pixel steps, as a dragged window is.
        game.Left = 5
        game.btnExit.PerformClick()
        ' Exit moves the game straight to the right edge, and the menu's timer then brings the
        ' menu back to 0.
        Assert.Equal(Screen.PrimaryScreen.Bounds.Right, game.Left)
        Pump(500)
        Assert.Equal(0, menu.Left)
    End Sub

    <Fact>
    Public Sub ControlsSlideUp()
        Dim menu = StartMenu()
        menu.btnControls.PerformClick()
        Assert.Equal(0, Open(Of frmControls)().Top)
        menu.btnControls.PerformClick()
        ' A second Controls click leaves the form at Top 0 instead of sliding it away.
        Assert.Equal(0, Open(Of frmControls)().Top)
    End Sub

    <Fact>
    Public Sub AboutSlidesDownAgainAfterClosing()
        Dim menu = StartMenu()
        menu.btnAbout.PerformClick()
        Dim about = Open(Of frmAbout)()
        Assert.Equal(0, about.Top)
        Assert.True(about.picTopBorder.Visible)
        menu.btnAbout.PerformClick()
        Assert.Equal(0, about.Top)
        ' Closing About only hides it, so the next About click slides the same form down to 0
        ' again.
        about.btnClose.PerformClick()
        Assert.False(about.Visible)
        menu.btnAbout.PerformClick()
        Assert.Equal(0, about.Top)
    End Sub

    <Fact>
    Public Sub StoryFadesIn()
        StartMenu().btnStory.PerformClick()
        ' The fade has finished by the time PerformClick returns, so Opacity is already full.
        Assert.Equal(1.0, Open(Of frmStory)().Opacity)
    End Sub

    <Fact>
    Public Sub LockKeepsBeginAndLeaveOffUntilTheSamePassword()
        Dim menu = StartMenu()
        ' Lock takes a password from txtSetPass and keeps Begin and Leave disabled until Unlock
        ' receives the same text.
        menu.btnLock.PerformClick()
        menu.txtSetPass.Text = "secret"
        menu.btnOK.PerformClick()
        Assert.False(menu.btnBegin.Enabled Or menu.btnLeave.Enabled)
        menu.btnUnlock.PerformClick()
        menu.txtGivePass.Text = "wrong"
        menu.btnOK.PerformClick()
        Assert.False(menu.btnBegin.Enabled Or menu.btnLeave.Enabled)
        ' A wrong password keeps Unlock offered, and the right one swaps it back to Lock.
        Assert.True(menu.btnUnlock.Visible)
        menu.txtGivePass.Text = "secret"
        menu.btnOK.PerformClick()
        Assert.True(menu.btnBegin.Enabled And menu.btnLeave.Enabled)
        Assert.True(menu.btnLock.Visible)
    End Sub

    <Fact>
    Public Sub MapButtonSwapsInTheFullMap()
        Dim menu = StartMenu()
        menu.btnMap.PerformClick()
        Assert.True(Open(Of frmFullMap)().Visible)
        Assert.True(menu.btnSeeFullMap.Visible)
    End Sub

    <Fact>
    Public Sub MinimizeAndShow()
        Dim menu = StartMenu()
        menu.btnMinimize.PerformClick()
        Assert.Equal(Screen.PrimaryScreen.Bounds.Right - 248, menu.Left)
        Assert.True(menu.btnShow.Visible)
        menu.btnShow.PerformClick()
        Assert.Equal(0, menu.Left)
        Assert.True(menu.btnMinimize.Visible)
    End Sub

    <Fact>
    Public Sub LeaveShrinksFadesAndCloses()
        Dim menu = StartMenu()
        menu.btnLeave.PerformClick()
        ' Leave shrinks the top border to 512 pixels or less and disposes the menu before
        ' PerformClick returns.
        Assert.True(menu.picTopBorder.Width <= 512)
        Assert.True(menu.IsDisposed)
    End Sub

    <Fact>
    Public Sub ExitAndTrayExitClose()
        Dim menu = StartMenu()
        menu.btnExit.PerformClick()
        Assert.True(menu.IsDisposed)
        menu = StartMenu()
        ' mnuExit disposes the menu just as btnExit does.
        menu.mnuExit.PerformClick()
        Assert.True(menu.IsDisposed)
    End Sub
End Class
