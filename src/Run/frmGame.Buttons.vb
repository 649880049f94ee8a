' Drives the game window's buttons and item labels: hover colour swaps, sliding panels, the
' restart path and the movement shortcuts. Clicking an item label sets one of eight shared
' selection flags, and btnInfo_Click reads those flags to fill and raise the info panel. The panel
' animations move controls in fixed pixel steps inside loops that end only when a control reaches
' an exact coordinate. btnContinue_Click resets the shared game state (room, inventory flags,
' passed-block flags) so play starts again from room 0. The direction buttons only put a command
' into the text box and move focus to Send.
Namespace Run
Partial Public Class frmGame
    Inherits System.Windows.Forms.Form


    Private Sub frmGame_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

    End Sub

    ''' <summary>
    ''' Each MouseEnter/MouseLeave pair in this class inverts the button's colours while the pointer
    ''' is over it and restores the black background when it leaves. The direction buttons further
    ''' down use WhiteSmoke where these use White.
    ''' </summary>
    Private Sub btnInfo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInfo.MouseEnter
        btnInfo.BackColor = Color.White
        btnInfo.ForeColor = Color.Black
    End Sub

    Private Sub btnInfo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInfo.MouseLeave
        btnInfo.BackColor = Color.Black
        btnInfo.ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' Shows the info panel, slides its frame up in three stages, then sets the title and text for
    ''' whichever item flag is set. If no item was ever selected, none of the If blocks match, and
    ''' the title and text labels keep whatever they already held.
    ''' </summary>
    Private Sub btnInfo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInfo.Click
        ' Disabled before anything moves. Each slide below decrements before it tests, so starting
        ' a second run from the raised positions would step past the stop values and never end.
        btnInfo.Enabled = False
        lblInfo.Visible = True
        lblInfoTitle.Visible = True
        btnHideInfo.Visible = True
        picInfoTop.Visible = True
        picInfoSideL.Visible = True
        picInfoSideR.Visible = True
        picInfoCornerR.Visible = True
        picInfoCornerL.Visible = True
        picC4.Visible = True


        ' Stage one lifts the top edge and both corners together, 16 pixels per step, until
        ' picInfoTop.Top is exactly 0. The starting Top must therefore be a positive multiple of
        ' 16; for example, a start of 320 takes 20 steps.
        Do
            picInfoCornerL.Top -= 16
            picInfoCornerR.Top -= 16
            picInfoTop.Top -= 16

        Loop Until picInfoTop.Top = 0
        ' Stage two lifts the sides and the hide button until btnHideInfo.Top is exactly 8. The
        ' button's starting Top must be 8 plus a positive multiple of 16.
        Do
            picInfoSideL.Top -= 16
            picInfoSideR.Top -= 16
            btnHideInfo.Top -= 16
        Loop Until btnHideInfo.Top = 8
        ' Stage three lifts the title and body text until lblInfoTitle.Top is exactly 24. lblInfo
        ' moves by the same amount, so its offset from the title is kept.
        Do
            lblInfoTitle.Top -= 16
            lblInfo.Top -= 16
        Loop Until lblInfoTitle.Top = 24

        ' The click handlers for the item labels keep at most one of these flags True, so only one
        ' of the following blocks writes the labels.
        If Bookselected = True Then
            lblInfoTitle.Text = "Book - 8829"
            lblInfo.Text = "This is the book of Valentinez Alkalinella Xifax Sicidabohertz Gombigobilla Blue Stradivari Talentrent Pierre Andri Charton-Haymoss Ivanovici Baldeus George Doitzel Kaiser the Third. This book uses its massive words and names and even its own title to overcome all things that have great knowledge."
        End If
        If Rodselected = True Then
            lblInfoTitle.Text = "Rod - 9721"
            lblInfo.Text = "This is the Chunkymeister Rod. No one knows truely what it does, however, it is able to obliterate anything it wants."
        End If
        If Orbselected = True Then
            lblInfoTitle.Text = "Orb - 3498"
            lblInfo.Text = "This is the Shrinking Orb. This orb has the strange power to shrink a person for a short time. This orb seems to be badly damaged, you will probably only be able to use its powers once before it breaks."
        End If
        If Swordselected = True Then
            lblInfoTitle.Text = "Sword - 7779"
            lblInfo.Text = "This is the Sword of Elkcip. This sword is so powerful that with just one swing, any foe will be defeated."
        End If
        ' Selecting the map also raises the map panel inside the info panel, using the same
        ' three-stage slide. A map panel still up from an earlier Info stays where it is.
        If Mapselected = True Then
            lblInfoTitle.Text = "Map - 6510"
            lblInfo.Text = "This map shows the location of the rooms in this game. Unfortunately, this map does not show how to get to the rooms, therefore you still must find out how to get to the rooms but now you know where they are. The map can be used by typing '\map'."
            picMap.Visible = True
            picMapTop.Visible = True
            picMapL.Visible = True
            picMapR.Visible = True
            picC1.Visible = True
            picC2.Visible = True
            picC3.Visible = True
            btnHideMap.Visible = True
            ' These loops test before moving, unlike the info-panel loops above. The three map
            ' stages stop at Tops of exactly 24, 32 and 48, so each control's starting Top must
            ' differ from its target by a multiple of 16.
            Do Until picMapTop.Top = 24
                picMapTop.Top -= 16
                picC1.Top -= 16
                picC2.Top -= 16
            Loop
            Do Until picMapL.Top = 32
                picMapL.Top -= 16
                picMapR.Top -= 16
                btnHideMap.Top -= 16
            Loop
            Do Until picMap.Top = 48
                picMap.Top -= 16
            Loop

        End If
        If Warpselected = True Then
            lblInfoTitle.Text = "Warp - 8732"
            lblInfo.Text = "This warp crystal lets you warp to any room in one command. To use it, type '\' and then a number. If the number matches a room's number, then you will warp there. Look for secrets with this."
        End If
        If Pickleselected = True Then
            lblInfoTitle.Text = "Golden Pickle"
            lblInfo.Text = "The Golden Pickle is the proof of Picklosity. With this you are the pickle overlord."
        End If
        If Bananaselected = True Then
            lblInfoTitle.Text = "Silver Banana"
            lblInfo.Text = "This is the proof that you are the king of monkeys. Without it monkeys will brutally beat you. So keep it."
        End If
    End Sub

    Private Sub btnHelp_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.MouseEnter
        btnHelp.BackColor = Color.White
        btnHelp.ForeColor = Color.Black
    End Sub

    Private Sub btnHelp_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.MouseLeave
        btnHelp.BackColor = Color.Black
        btnHelp.ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' BringToFront is needed when the help form is already open but behind this one, since Show
    ''' alone leaves it where it is in the window order.
    ''' </summary>
    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        frmHelp.Show()
        frmHelp.BringToFront()
    End Sub

    Private Sub btnControls_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnControls.MouseEnter
        btnControls.BackColor = Color.White
        btnControls.ForeColor = Color.Black

    End Sub

    Private Sub btnControls_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnControls.MouseLeave
        btnControls.BackColor = Color.Black
        btnControls.ForeColor = Color.White

    End Sub

    ''' <summary>
    ''' Shows the controls form and then slides it up to the top of the primary screen.
    ''' </summary>
    Private Sub btnControls_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnControls.Click
        frmControls.Show()
        frmControls.BringToFront()

        Do
            ' Math.Max clamps the last step so the exact-equality stop is always met. For example,
            ' a Top of 20 goes 20 → 12 → 4 → 0 on a screen whose top is 0. A form already above
            ' the screen top is snapped down to it in one step.
            frmControls.Top = Math.Max(frmControls.Top - 8, Screen.PrimaryScreen.Bounds.Top)
        Loop Until frmControls.Top = Screen.PrimaryScreen.Bounds.Top
    End Sub

    Private Sub btnMap_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMap.MouseEnter
        btnMap.BackColor = Color.White
        btnMap.ForeColor = Color.Black
    End Sub

    Private Sub btnMap_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMap.MouseLeave
        btnMap.BackColor = Color.Black
        btnMap.ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' Drops the map panel down into view. It is disabled first so the downward slide can't be
    ''' started again from the lowered position.
    ''' </summary>
    Private Sub btnMap_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMap.Click
        btnMap.Enabled = False
        picPMapL.Visible = True
        picPMapR.Visible = True
        picPMapBottom.Visible = True
        picPMapCL.Visible = True
        picPMapCR.Visible = True
        picMapBack.Visible = True
        picMapSep.Visible = True
        picRoomBack.Visible = True
        picRP.Visible = True
        btnHideMapInfo.Visible = True
        ' Every part of the panel moves by the same 16 pixels per step, so the frame, the
        ' backgrounds and the numbered pictures picNeg1 and pic0 to pic24 keep their layout
        ' relative to each other. The loop ends only when picPMapBottom.Top is exactly 680, so its
        ' start must be 680 minus a positive multiple of 16; a start of 360 takes 20 steps.
        Do
            picPMapL.Top += 16
            picPMapR.Top += 16
            picPMapBottom.Top += 16
            picPMapCL.Top += 16
            picPMapCR.Top += 16
            picMapBack.Top += 16
            picMapSep.Top += 16
            picRoomBack.Top += 16
            btnHideMapInfo.Top += 16
            picRP.Top += 16

            picNeg1.Top += 16
            pic0.Top += 16

            pic1.Top += 16
            pic2.Top += 16
            pic3.Top += 16
            pic4.Top += 16
            pic5.Top += 16
            pic6.Top += 16
            pic7.Top += 16
            pic8.Top += 16
            pic9.Top += 16

            pic10.Top += 16
            pic11.Top += 16
            pic12.Top += 16
            pic13.Top += 16
            pic14.Top += 16
            pic15.Top += 16
            pic16.Top += 16
            pic17.Top += 16
            pic18.Top += 16

            pic19.Top += 16
            pic20.Top += 16
            pic21.Top += 16
            pic22.Top += 16
            pic23.Top += 16
            pic24.Top += 16

        Loop Until picPMapBottom.Top = 680

        ' Sends the two background pictures behind everything else after they have been
        ' positioned, so the numbered pictures and separator stay visible on top of them.
        picMapBack.SendToBack()
        picRoomBack.SendToBack()

        ' Runs the Send handler with an empty command, so whatever that handler does for an empty
        ' command happens before the current-room picture is made visible.
        txtCommand.Text = ""
        btnSend_Click(sender, e)

        ' picCurRoom is shown only after the panel has finished moving and the send handler has
        ' run, and it is not moved by the loop above.
        picCurRoom.Visible = True

    End Sub

    Private Sub btnExit_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter
        btnExit.BackColor = Color.White
        btnExit.ForeColor = Color.Black
    End Sub

    Private Sub btnExit_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        btnExit.BackColor = Color.Black
        btnExit.ForeColor = Color.White
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Slides the form right in 8-pixel steps. Math.Min clamps the final step onto the screen's
        ' right edge so the loop can end; for example, a Left of 1900 on a 1920-wide screen goes
        ' 1900 → 1908 → 1916 → 1920.
        Do
            Me.Left = Math.Min(Me.Left + 8, Screen.PrimaryScreen.Bounds.Right)
        Loop Until Me.Left = Screen.PrimaryScreen.Bounds.Right
        ' The form is hidden rather than closed, so its controls and game state persist. lblStatus
        ' is left holding "0".
        lblStatus.Text = "0"
        Me.Visible = False
    End Sub

    Private Sub btnSend_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSend.MouseEnter
        btnSend.BackColor = Color.White
        btnSend.ForeColor = Color.Black
    End Sub

    Private Sub btnSend_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSend.MouseLeave
        btnSend.BackColor = Color.Black
        btnSend.ForeColor = Color.White
    End Sub

    Private Sub btnContinue_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnContinue.MouseEnter
        btnContinue.BackColor = Color.White
        btnContinue.ForeColor = Color.Black
    End Sub

    Private Sub btnContinue_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnContinue.MouseLeave
        btnContinue.BackColor = Color.Black
        btnContinue.ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' Restarts the game: it puts the player back in room 0, shows Message0, and clears every
    ''' inventory flag, item label and passed-block flag.
    ''' </summary>
    Private Sub btnContinue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnContinue.Click
        ' inroom is shared room state that the rest of the game reads. Setting it to 0 here,
        ' together with showing Message0, makes the next command start from the first room.
        inroom = 0

        lblGame.Text = Message0

        lblItems.Text = "Items: None"
        btnContinue.Visible = False

        hasBook = False
        hasRod = False
        hasOrb = False
        hasSword = False
        hasMap = False
        hasWarp = False
        hasPickle = False
        hasBanana = False

        ' The item labels are hidden alongside their has flags, so the inventory display and the
        ' flags stay in step.
        lblBook.Visible = False
        lblRod.Visible = False
        lblOrb.Visible = False
        lblSword.Visible = False
        lblMap.Visible = False
        lblWarp.Visible = False
        lblPickle.Visible = False
        lblBanana.Visible = False
        ' btnMap is hidden because hasMap has just been cleared; the map panel button belongs with
        ' owning the map.
        btnMap.Visible = False

        haspassedblock1 = False
        haspassedblock2 = False
        haspassedblock3 = False
        haspassedblock4 = False

        ' Send is re-enabled here, so commands can be entered again once the game has been reset.
        btnSend.Enabled = True
    End Sub

    ''' <summary>
    ''' Each item-label handler works the same way: it makes its own flag the only True one among
    ''' the eight, and paints only its own label red, with the rest WhiteSmoke. That keeps the flags
    ''' exclusive, which btnInfo_Click relies on. A new item label needs its flag added to all of
    ''' these handlers and to btnInfo_Click.
    ''' </summary>
    Private Sub lblBook_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblBook.Click
        Bookselected = True
        Rodselected = False
        Orbselected = False
        Swordselected = False
        Mapselected = False
        Warpselected = False
        Pickleselected = False
        Bananaselected = False
        lblBook.ForeColor = Color.Red
        lblRod.ForeColor = Color.WhiteSmoke
        lblOrb.ForeColor = Color.WhiteSmoke
        lblSword.ForeColor = Color.WhiteSmoke
        lblMap.ForeColor = Color.WhiteSmoke
        lblWarp.ForeColor = Color.WhiteSmoke
        lblPickle.ForeColor = Color.WhiteSmoke
        lblBanana.ForeColor = Color.WhiteSmoke
    End Sub

    Private Sub lblRod_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRod.Click
        Bookselected = False
        Rodselected = True
        Orbselected = False
        Swordselected = False
        Mapselected = False
        Warpselected = False
        Pickleselected = False
        Bananaselected = False
        lblBook.ForeColor = Color.WhiteSmoke
        lblRod.ForeColor = Color.Red
        lblOrb.ForeColor = Color.WhiteSmoke
        lblSword.ForeColor = Color.WhiteSmoke
        lblMap.ForeColor = Color.WhiteSmoke
        lblWarp.ForeColor = Color.WhiteSmoke
        lblPickle.ForeColor = Color.WhiteSmoke
        lblBanana.ForeColor = Color.WhiteSmoke
    End Sub

    Private Sub lblOrb_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOrb.Click
        Bookselected = False
        Rodselected = False
        Orbselected = True
        Swordselected = False
        Mapselected = False
        Warpselected = False
        Pickleselected = False
        Bananaselected = False
        lblBook.ForeColor = Color.WhiteSmoke
        lblRod.ForeColor = Color.WhiteSmoke
        lblOrb.ForeColor = Color.Red
        lblSword.ForeColor = Color.WhiteSmoke
        lblMap.ForeColor = Color.WhiteSmoke
        lblWarp.ForeColor = Color.WhiteSmoke
        lblPickle.ForeColor = Color.WhiteSmoke
        lblBanana.ForeColor = Color.WhiteSmoke
    End Sub

    Private Sub lblSword_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblSword.Click
        Bookselected = False
        Rodselected = False
        Orbselected = False
        Swordselected = True
        Mapselected = False
        Warpselected = False
        Pickleselected = False
        Bananaselected = False
        lblBook.ForeColor = Color.WhiteSmoke
        lblRod.ForeColor = Color.WhiteSmoke
        lblOrb.ForeColor = Color.WhiteSmoke
        lblSword.ForeColor = Color.Red
        lblMap.ForeColor = Color.WhiteSmoke
        lblWarp.ForeColor = Color.WhiteSmoke
        lblPickle.ForeColor = Color.WhiteSmoke
        lblBanana.ForeColor = Color.WhiteSmoke
    End Sub

    Private Sub lblMap_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMap.Click
        Bookselected = False
        Rodselected = False
        Orbselected = False
        Swordselected = False
        Mapselected = True
        Warpselected = False
        Pickleselected = False
        Bananaselected = False
        lblBook.ForeColor = Color.WhiteSmoke
        lblRod.ForeColor = Color.WhiteSmoke
        lblOrb.ForeColor = Color.WhiteSmoke
        lblSword.ForeColor = Color.WhiteSmoke
        lblMap.ForeColor = Color.Red
        lblWarp.ForeColor = Color.WhiteSmoke
        lblPickle.ForeColor = Color.WhiteSmoke
        lblBanana.ForeColor = Color.WhiteSmoke
    End Sub

    Private Sub lblWarp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblWarp.Click
        Bookselected = False
        Rodselected = False
        Orbselected = False
        Swordselected = False
        Mapselected = False
        Warpselected = True
        Pickleselected = False
        Bananaselected = False
        lblBook.ForeColor = Color.WhiteSmoke
        lblRod.ForeColor = Color.WhiteSmoke
        lblOrb.ForeColor = Color.WhiteSmoke
        lblSword.ForeColor = Color.WhiteSmoke
        lblMap.ForeColor = Color.WhiteSmoke
        lblWarp.ForeColor = Color.Red
        lblPickle.ForeColor = Color.WhiteSmoke
        lblBanana.ForeColor = Color.WhiteSmoke
    End Sub

    Private Sub lblPickle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPickle.Click
        Bookselected = False
        Rodselected = False
        Orbselected = False
        Swordselected = False
        Mapselected = False
        Warpselected = False
        Pickleselected = True
        Bananaselected = False
        lblBook.ForeColor = Color.WhiteSmoke
        lblRod.ForeColor = Color.WhiteSmoke
        lblOrb.ForeColor = Color.WhiteSmoke
        lblSword.ForeColor = Color.WhiteSmoke
        lblMap.ForeColor = Color.WhiteSmoke
        lblWarp.ForeColor = Color.WhiteSmoke
        lblPickle.ForeColor = Color.Red
        lblBanana.ForeColor = Color.WhiteSmoke
    End Sub

    Private Sub lblBanana_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblBanana.Click
        Bookselected = False
        Rodselected = False
        Orbselected = False
        Swordselected = False
        Mapselected = False
        Warpselected = False
        Pickleselected = False
        Bananaselected = True
        lblBook.ForeColor = Color.WhiteSmoke
        lblRod.ForeColor = Color.WhiteSmoke
        lblOrb.ForeColor = Color.WhiteSmoke
        lblSword.ForeColor = Color.WhiteSmoke
        lblMap.ForeColor = Color.WhiteSmoke
        lblWarp.ForeColor = Color.WhiteSmoke
        lblPickle.ForeColor = Color.WhiteSmoke
        lblBanana.ForeColor = Color.Red
    End Sub

    Private Sub btnLeft_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLeft.MouseEnter
        btnLeft.BackColor = Color.WhiteSmoke
        btnLeft.ForeColor = Color.Black
    End Sub

    Private Sub btnLeft_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLeft.MouseLeave
        btnLeft.BackColor = Color.Black
        btnLeft.ForeColor = Color.WhiteSmoke
    End Sub

    ''' <summary>
    ''' The direction buttons don't send anything themselves. They only place a command of the form
    ''' "move: " plus a direction in the text box.
    ''' </summary>
    Private Sub btnLeft_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLeft.Click
        txtCommand.Text = "move: left"
        ' Moving focus to btnSend means that pressing Enter or Space then clicks it, so the
        ' command is submitted by the Send handler as if it had been typed.
        btnSend.Focus()
    End Sub

    Private Sub btnUp_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUp.MouseEnter
        btnUp.BackColor = Color.WhiteSmoke
        btnUp.ForeColor = Color.Black
    End Sub

    Private Sub btnUp_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUp.MouseLeave
        btnUp.BackColor = Color.Black
        btnUp.ForeColor = Color.WhiteSmoke
    End Sub

    Private Sub btnUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUp.Click
        ' The text box is overwritten, not appended to, so any command the player had partly typed
        ' is replaced by this one.
        txtCommand.Text = "move: up"
        btnSend.Focus()
    End Sub

    Private Sub btnRight_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRight.MouseEnter
        btnRight.BackColor = Color.WhiteSmoke
        btnRight.ForeColor = Color.Black
    End Sub

    Private Sub btnRight_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRight.MouseLeave
        btnRight.BackColor = Color.Black
        btnRight.ForeColor = Color.WhiteSmoke
    End Sub

    Private Sub btnRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRight.Click
        ' Same pattern as left and up. Changing how Send reads commands would require changing all
        ' three strings together.
        txtCommand.Text = "move: right"
        btnSend.Focus()
    End Sub

End Class
End Namespace
