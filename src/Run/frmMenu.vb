' Builds the game's full-screen main menu, which opens the game, controls, story, map and about
' forms and animates itself and those forms by moving them in 8-pixel steps or changing their
' opacity. Each child form is created once with the menu and reused on every click. The game
' form's lblStatus text acts as a shared flag: btnBegin_Click sets it to "1", and Timer1, the tray
' icon and its menu read it to decide which window to bring back. A lock feature stores a typed
' password and disables Begin and Leave until the same text is entered again.
Namespace Run
#Region " Code and Comments "
Public Class frmMenu

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region " Declarations "
    ''' <summary>
    ''' Each child form is built once with the menu, so every click shows the same instance and its
    ''' state, such as frmGame.lblStatus, carries over between uses.
    ''' </summary>
    Dim frmGame As New frmGame
    Dim frmControls As New frmControls
    Dim frmStory As New frmStory
    Dim frmFullMap As New frmFullMap
    Dim frmMap As New frmMap
    Dim frmAbout As New frmAbout
    Dim isfirsttime As Boolean
    ''' <summary>
    ''' setpass holds the text stored when the menu is locked, and pass holds each unlock attempt
    ''' compared against it in btnOK_Click.
    ''' </summary>
    Dim setpass, pass As String
    ''' <summary>
    ''' count2 counts the fade steps in btnLeave_Click and is raised by 2 on each pass.
    ''' </summary>
    Dim count, count2, count3 As Integer
#End Region

#Region " Main Functions "
    ''' <summary>
    ''' Application.Run ends its message loop when this form closes, so any path that closes the
    ''' menu also ends the program.
    ''' </summary>
    <STAThread()> Public Shared Sub Main()
        Application.Run(New frmMenu)
    End Sub
    ''' <summary>
    ''' Snaps the menu back to Left 0 whenever a move puts its left edge past the primary screen's
    ''' left edge.
    ''' </summary>
    Private Sub frmMenu_Move(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Move
        If Me.Left < Screen.PrimaryScreen.Bounds.Left Then
            Me.Left = 0
        End If
    End Sub
    Private Sub frmMenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'added 2-8-06 to prevent white gap between screens
        Me.Height = Screen.PrimaryScreen.Bounds.Bottom
        Me.Width = Screen.PrimaryScreen.Bounds.Right

        isfirsttime = True
        If isfirsttime = True Then
            System.IO.File.Exists("C:\WINDOWS\Fonts\COPGOTHB.TTF")
            System.IO.File.Exists("C:\WINDOWS\Fonts\COPRGTB.TTF")
            If System.IO.File.Exists("C:\WINDOWS\Fonts\COPGOTHB.TTF") = False Or System.IO.File.Exists("C:\WINDOWS\Fonts\COPRGTB.TTF") = False Then
                MessageBox.Show("Sorry but your computer does not have the required fonts to properly view this game. To get these fonts open the folder in which the you opened the game. Then copy and paste the two font files into the fonts folder on your computer. Usually it is 'C:\WINDOWS\Fonts'. This game does not need these fonts to run. They simply add to the game's look and feel.The two font names are 'COPRGTB' and 'COPRGTL'.", "Missing Fonts", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
        'added 2-8-06 to prevent white gap between screens
        picTopBorder.Width = CInt(Screen.PrimaryScreen.Bounds.Right + Me.Width / 2)
        ' Both borders get the screen width plus half the form width, e.g. 1024 + 1024 / 2 = 1536,
        ' which is the width btnLeave_Click later shrinks from.
        picBottomBorder.Width = CInt(Screen.PrimaryScreen.Bounds.Right + Me.Width / 2)
        isfirsttime = False
        ' Starts Timer, whose tick slides the menu to the left edge once and then turns itself
        ' off.
        Timer.Enabled = True
    End Sub
    ''' <summary>
    ''' Each button's MouseEnter and MouseLeave pair swaps black and white to mark hover; btnStory
    ''' goes back to WhiteSmoke text instead of White.
    ''' </summary>
    Private Sub btnBegin_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBegin.MouseEnter
        With btnBegin
            .BackColor = Color.White
            .ForeColor = Color.Black
        End With
    End Sub
    Private Sub btnBegin_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBegin.MouseLeave
        With btnBegin
            .BackColor = Color.Black
            .ForeColor = Color.White
        End With
    End Sub
    ''' <summary>
    ''' Moves the menu right until only its last 248 pixels show, e.g. on a 1280-wide screen it
    ''' stops at 1032.
    ''' </summary>
    Private Sub btnBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBegin.Click
        Do
            Me.Left = Me.Left + 8
        Loop Until Me.Left >= Screen.PrimaryScreen.Bounds.Right - 248
        btnMinimize.Visible = False
        With btnShow
            .Visible = True
            .BringToFront()
        End With
        With frmGame
            .Show()
            .Left = Screen.PrimaryScreen.Bounds.Right
            ' "1" marks the game as active; Timer1 and the tray handlers read this value from here
            ' on.
            .lblStatus.Text = "1"
        End With
        Do
            frmGame.Left = frmGame.Left - 8
        Loop Until frmGame.Left <= Screen.PrimaryScreen.Bounds.Left
        ' Timer1 then polls for the game to set lblStatus back to "0", which brings the menu back.
        Timer1.Enabled = True
    End Sub
    Private Sub btnControls_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnControls.MouseEnter
        With btnControls
            .BackColor = Color.White
            .ForeColor = Color.Black
        End With
    End Sub
    Private Sub btnControls_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnControls.MouseLeave
        With btnControls
            .BackColor = Color.Black
            .ForeColor = Color.White
        End With
    End Sub
    Private Sub btnControls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnControls.Click
        ' The form is shown and raised before its slide, so the motion is visible above the menu.
        frmControls.Show()
        frmControls.BringToFront()
        ' The last step stops at the screen top, so this ends from any start below it.
        Do
            frmControls.Top = Math.Max(frmControls.Top - 8, Screen.PrimaryScreen.Bounds.Top)
        Loop Until frmControls.Top = Screen.PrimaryScreen.Bounds.Top
    End Sub
    Private Sub btnStory_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStory.MouseEnter
        With btnStory
            .BackColor = Color.White
            .ForeColor = Color.Black
        End With
    End Sub
    Private Sub btnStory_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStory.MouseLeave
        With btnStory
            .BackColor = Color.Black
            .ForeColor = Color.WhiteSmoke
        End With
    End Sub
    ''' <summary>
    ''' Each pass adds 0.01 opacity from 0, so the fade takes about 100 passes. The loop runs on the
    ''' UI thread, and the menu takes no input until it finishes.
    ''' </summary>
    Private Sub btnStory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStory.Click
        frmStory.Show()
        frmStory.BringToFront()
        frmStory.Opacity = 0
        Do
            frmStory.Opacity += 0.01
        Loop Until frmStory.Opacity = 1
    End Sub
    Private Sub btnLeave_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeave.MouseEnter
        With btnLeave
            .BackColor = Color.White
            .ForeColor = Color.Black
        End With
    End Sub
    Private Sub btnLeave_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeave.MouseLeave
        With btnLeave
            .BackColor = Color.Black
            .ForeColor = Color.White
        End With
    End Sub
    ''' <summary>
    ''' The borders shrink by 4 pixels per pass, so from 1536 they take 256 passes to reach 512. The
    ''' fade then runs 50 passes while count2 climbs by 2 to 100, lowering opacity by 0.02 each time
    ''' from 1 to 0 before the form closes.
    ''' </summary>
    Private Sub btnLeave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeave.Click
        Do
            picTopBorder.Width -= 4
            picBottomBorder.Width = picBottomBorder.Width - 4
        Loop Until picTopBorder.Width <= 512
        Do
            count2 += 2
            Me.Opacity -= 0.02
        Loop Until count2 = 100
        Me.Close()
    End Sub
    Private Sub btnSeeMap_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeeMap.MouseEnter
        With btnSeeMap
            .BackColor = Color.White
            .ForeColor = Color.Black
        End With
    End Sub
    Private Sub btnSeeMap_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeeMap.MouseLeave
        With btnSeeMap
            .BackColor = Color.Black
            .ForeColor = Color.White
        End With
    End Sub
    Private Sub btnSeeMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeeMap.Click
        frmMap.Show()
        frmMap.BringToFront()
    End Sub
    Private Sub btnLock_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLock.MouseEnter
        With btnLock
            .BackColor = Color.White
            .ForeColor = Color.Black
        End With
    End Sub
    Private Sub btnLock_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLock.MouseLeave
        With btnLock
            .BackColor = Color.Black
            .ForeColor = Color.White
        End With
    End Sub
    ''' <summary>
    ''' Reveals btnSeeFullMap above btnSeeMap, so later clicks in that spot open the full map.
    ''' </summary>
    Private Sub btnMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMap.Click
        With btnSeeFullMap
            .Visible = True
            .BringToFront()
        End With
        btnSeeMap.SendToBack()
        frmFullMap.Show()
    End Sub
    Private Sub btnSeeFullMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeeFullMap.Click
        frmFullMap.Show()

    End Sub
    ''' <summary>
    ''' Only shows the password box; btnOK_Click stores the password and applies the lock.
    ''' </summary>
    Private Sub btnLock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLock.Click
        txtSetPass.Visible = True
        txtSetPass.BringToFront()
    End Sub
    Private Sub btnAbout_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.MouseEnter
        With btnAbout
            .BackColor = Color.White
            .ForeColor = Color.Black
        End With
    End Sub
    Private Sub btnAbout_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.MouseLeave
        With btnAbout
            .BackColor = Color.Black
            .ForeColor = Color.White
        End With
    End Sub
    Private Sub btnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.Click
        ' Jumps straight to the parked position without a slide and swaps in btnShow, so
        ' btnShow_Click can bring the menu back.
        Me.Left = Screen.PrimaryScreen.Bounds.Right - 248
        btnMinimize.Visible = False
        btnShow.Visible = True
        frmAbout.Show()
        frmAbout.BringToFront()
        frmAbout.picTopBorder.Visible = False
        frmAbout.picBottomBorder.Visible = False
        ' The last step stops at the screen top. frmAbout's borders stay hidden while it slides in.
        Do
            frmAbout.Top = Math.Min(frmAbout.Top + 8, Screen.PrimaryScreen.Bounds.Top)
        Loop Until frmAbout.Top = Screen.PrimaryScreen.Bounds.Top
        frmAbout.picTopBorder.Visible = True
        frmAbout.picBottomBorder.Visible = True
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    Private Sub btnMinimize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMinimize.Click
        ' From Left 0 on a 1024-wide screen this stops at 776.
        Do
            Me.Left = Me.Left + 8
        Loop Until Me.Left >= Screen.PrimaryScreen.Bounds.Right - 248
        btnMinimize.Visible = False
        With btnShow
            .Visible = True
            .BringToFront()
        End With
        ' The parked menu stays TopMost, so its visible strip is not covered by other windows
        ' until btnShow_Click clears the flag.
        Me.TopMost = True
    End Sub
    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        ' The last step stops at the left edge, so this ends from any start, such as Timer2's.
        Do
            Me.Left = Math.Max(Me.Left - 8, Screen.PrimaryScreen.Bounds.Left)
        Loop Until Me.Left = Screen.PrimaryScreen.Bounds.Left
        btnShow.Visible = False
        With btnMinimize
            .Visible = True
            .BringToFront()
        End With
        Me.TopMost = False
    End Sub
    ''' <summary>
    ''' Runs its loop once after Load and then disables itself, so later ticks do nothing.
    ''' </summary>
    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        Do
            Me.Left = Me.Left - 8
        Loop Until Me.Left = Screen.PrimaryScreen.Bounds.Left
        Timer.Enabled = False
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' While the game keeps lblStatus at "1", each tick does nothing and the timer keeps
        ' polling. Once the game sets it to "0", the menu slides back and polling stops.
        If frmGame.lblStatus.Text = "0" Then
            Do
                Me.Left = Math.Max(Me.Left - 8, Screen.PrimaryScreen.Bounds.Left)
            Loop Until Me.Left = Screen.PrimaryScreen.Bounds.Left
            Timer1.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Only a status of "1" activates the game window; "0" or any other text activates the menu.
    ''' mnuShow_Click below follows the same rule.
    ''' </summary>
    Private Sub NotifyIcon1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDown
        If frmGame.lblStatus.Text = "0" Then
            Me.Activate()
        ElseIf frmGame.lblStatus.Text = "1" Then
            frmGame.Activate()
        Else
            Me.Activate()
        End If
    End Sub
    Private Sub mnuShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuShow.Click
        If frmGame.lblStatus.Text = "0" Then
            Me.Activate()
        ElseIf frmGame.lblStatus.Text = "1" Then
            frmGame.Activate()
        Else
            Me.Activate()
        End If
    End Sub
    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' While the game form sits at the left edge, the menu is held 233 pixels from the right edge,
    ''' e.g. Left 791 on a 1024-wide screen, and is moved back there if it drifts.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        If frmGame.Left = Screen.PrimaryScreen.Bounds.Left And Me.Left <> Screen.PrimaryScreen.Bounds.Right - 233 Then
            Me.Left = Screen.PrimaryScreen.Bounds.Right - 233
        End If
    End Sub
    ''' <summary>
    ''' txtSetPass is checked first, so if both boxes are visible the click sets a new password.
    ''' Setting it disables Begin and Leave and swaps Lock for Unlock.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If txtSetPass.Visible = True Then
            setpass = txtSetPass.Text
            txtSetPass.Visible = False
            btnLock.Visible = False
            btnUnlock.Visible = True
            btnUnlock.BringToFront()
            btnLeave.Enabled = False
            btnBegin.Enabled = False
            txtSetPass.Visible = False
        ElseIf txtGivePass.Visible = True Then
            pass = txtGivePass.Text
            ' A wrong entry changes nothing and leaves the box open for another try. An empty
            ' entry matches when the stored password is also empty. A match re-enables both
            ' buttons and clears both boxes for the next lock.
            If pass = setpass Then
                btnLeave.Enabled = True
                btnBegin.Enabled = True
                txtGivePass.Visible = False
                btnUnlock.Visible = False
                btnLock.Visible = True
                btnLock.BringToFront()
                txtSetPass.Text = ""
                txtGivePass.Text = ""
            End If
        End If
    End Sub
    ''' <summary>
    ''' Only shows the entry box; the check happens in btnOK_Click.
    ''' </summary>
    Private Sub btnUnlock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnlock.Click
        txtGivePass.Visible = True
        txtGivePass.BringToFront()
    End Sub
#End Region

End Class
#End Region
End Namespace
