' This form part saves and restores a text adventure's progress and sets up the starting game
' state when the form loads. Saving writes 25 values to progress.txt, one per line: item flags,
' item-label and map-button visibility, the four block flags, the current room and the two label
' texts. Loading reads them back in exactly that order, so both handlers must list the same values
' in the same sequence. The form's Load handler sizes the window, resets the flags and fills the
' room description strings that other parts of the form show.
Namespace Run
Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    'Incrament Variables'
    Dim MessageNeg1 As String

    'Back Button:'
    Private Sub btnBack_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseEnter
        ' Swaps the button to a light background with dark text while the pointer is over it;
        ' btnBack_Leave restores the dark scheme.
        With btnBack
            .BackColor = Color.WhiteSmoke
            .ForeColor = Color.Black
        End With
    End Sub
    Private Sub btnBack_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseLeave
        With btnBack
            .BackColor = Color.Black
            .ForeColor = Color.WhiteSmoke
        End With
    End Sub
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        ' This only puts the back move into the command box and moves focus to the send button, so
        ' the player still has to submit it.
        txtCommand.Text = "move: back"
        btnSend.Focus()
    End Sub

    'About Button:'
    Private Sub btnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' This handler has no Handles clause, so it runs only if it is attached to an event
        ' somewhere else.
        frmAbout.Show()
    End Sub

    'Save Button:'
    Private Sub btnSave_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.MouseEnter
        ' Same hover inversion as the back button, but using White rather than WhiteSmoke;
        ' btnSave_Leave undoes it.
        With btnSave
            .BackColor = Color.White
            .ForeColor = Color.Black
        End With
    End Sub
    Private Sub btnSave_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.MouseLeave
        With btnSave
            .BackColor = Color.Black
            .ForeColor = Color.White
        End With
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' The relative path resolves against the process's current working directory, and this
        ' StreamWriter constructor replaces any existing file rather than appending to it.
        Dim Save As New IO.StreamWriter("progress.txt")
        ' Booleans are written as their text form ("True" or "False"), which CBool parses back in
        ' btnLoad_Click. Each value must stay on its own line, because the reader takes exactly
        ' one line per value.
        Save.WriteLine(hasfinished)
        Save.WriteLine(hasBook)
        Save.WriteLine(hasRod)
        Save.WriteLine(hasOrb)
        Save.WriteLine(hasSword)
        Save.WriteLine(hasMap)
        Save.WriteLine(hasWarp)
        Save.WriteLine(hasPickle)
        Save.WriteLine(hasBanana)
        Save.WriteLine(lblBook.Visible)
        Save.WriteLine(lblRod.Visible)
        Save.WriteLine(lblOrb.Visible)
        Save.WriteLine(lblSword.Visible)
        Save.WriteLine(lblMap.Visible)
        Save.WriteLine(lblWarp.Visible)
        Save.WriteLine(lblPickle.Visible)
        Save.WriteLine(lblBanana.Visible)
        Save.WriteLine(btnMap.Visible)
        Save.WriteLine(haspassedblock1)
        Save.WriteLine(haspassedblock2)
        Save.WriteLine(haspassedblock3)
        Save.WriteLine(haspassedblock4)
        ' The room value and the two label texts come last. A newline inside lblGame.Text or
        ' lblItems.Text would spread that value over several lines, so the reader would get one
        ' line of it and the rest would not be read.
        Save.WriteLine(inroom)
        Save.WriteLine(lblGame.Text)
        Save.WriteLine(lblItems.Text)
        ' The file is flushed and closed before the status label is updated. An exception in any
        ' of the writes above would skip this Close.
        Save.Close()

        'Save Timer'
        lblSaveTime.Visible = True
        ' Now is concatenated using the current culture's date and time format.
        lblSaveTime.Text = "Game Saved As Of: " & Now
    End Sub

    'Load Button:'
    Private Sub btnLoad_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLoad.MouseEnter
        ' Same hover inversion as the save button; btnLoad_Leave restores the dark scheme.
        With btnLoad
            .BackColor = Color.White
            .ForeColor = Color.Black
        End With
    End Sub
    Private Sub btnLoad_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLoad.MouseLeave
        With btnLoad
            .BackColor = Color.Black
            .ForeColor = Color.White
        End With
    End Sub
    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        ' The existence check and the read below are separate steps, so the file can still
        ' disappear or change in between.
        If IO.File.Exists("progress.txt") Then
            ' The Using block disposes the reader even if a CBool conversion throws partway
            ' through. In that case the values assigned before the failing line stay in place.
            Using Restore As New IO.StreamReader("progress.txt")
            ' Read order mirrors btnSave_Click line for line: nine item flags, eight label
            ' visibilities, the map button, four block flags, then room and texts.
            hasfinished = CBool(Restore.ReadLine())
            hasBook = CBool(Restore.ReadLine())
            hasRod = CBool(Restore.ReadLine())
            hasOrb = CBool(Restore.ReadLine())
            hasSword = CBool(Restore.ReadLine())
            hasMap = CBool(Restore.ReadLine())
            hasWarp = CBool(Restore.ReadLine())
            hasPickle = CBool(Restore.ReadLine())
            hasBanana = CBool(Restore.ReadLine())
            lblBook.Visible = CBool(Restore.ReadLine())
            lblRod.Visible = CBool(Restore.ReadLine())
            lblOrb.Visible = CBool(Restore.ReadLine())
            lblSword.Visible = CBool(Restore.ReadLine())
            lblMap.Visible = CBool(Restore.ReadLine())
            lblWarp.Visible = CBool(Restore.ReadLine())
            lblPickle.Visible = CBool(Restore.ReadLine())
            lblBanana.Visible = CBool(Restore.ReadLine())
            btnMap.Visible = CBool(Restore.ReadLine())
            haspassedblock1 = CBool(Restore.ReadLine())
            haspassedblock2 = CBool(Restore.ReadLine())
            haspassedblock3 = CBool(Restore.ReadLine())
            haspassedblock4 = CBool(Restore.ReadLine())
            ' The room is assigned straight from the line text; any conversion depends on the
            ' declared type of inroom.
            inroom = Restore.ReadLine()
            lblGame.Text = Restore.ReadLine()
            lblItems.Text = Restore.ReadLine()
            End Using
        End If

        'Load Command'
        If Not (IO.File.Exists("progress.txt")) Then
            ' This is the only feedback when there is no save file; the current game state is left
            ' untouched.
            MessageBox.Show("No game status was found.", "No saved data", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    'Form Load:'
    Private Sub frmGame_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The window is sized to the primary screen's full bounds, so it covers the taskbar area
        ' as well.
        Me.Height = Screen.PrimaryScreen.Bounds.Bottom
        Me.Width = Screen.PrimaryScreen.Bounds.Right
        ' Because Me.Width was just set to Bounds.Right, a 1920-pixel-wide screen gives 1920 + 960
        ' = 2880. The borders are therefore wider than the form. The "/" operator produces a
        ' Double, so CInt is needed.
        picTopBorder.Width = CInt(Screen.PrimaryScreen.Bounds.Right + Me.Width / 2)
        picBottomBorder.Width = CInt(Screen.PrimaryScreen.Bounds.Right + Me.Width / 2)

        'Incrament Variables'
        inroom = 0
        ' This starting text is the same as Message0 below, so the opening room can be shown
        ' before any room has been entered.
        lblGame.Text = "You are standing in the entrance to Yeknom's Castle. You see one door in front of you and a strange looking wall to your right."
        lblItems.Text = "Items: None"
        pic0.Visible = True
        ' Image.FromFile resolves "mup.gif" against the working directory and throws if the file
        ' is missing, which would abort the rest of this Load handler.
        picRP.Image = Image.FromFile("mup.gif")

        ' These strings are the room descriptions that the rest of the form uses; they are
        ' assigned here, not at declaration, so each Load resets them.
        MessageNeg1 = "You stare into a crystal in the strange wall and now find yourself in a huge room with no doors and no light except for a small beam of light resting on a crystal."
        Message0 = "You are standing in the entrance to Yeknom's Castle. You see one door in front of you and a strange looking wall to your right."
        Message1 = "You are now in a room with many decorations on what is left of the walls. You two staircases, one going to a door to your left and the other going to a door to your right."
        Message1L = "You are now in a room with lots of dead plants. Probably once a garden. There is a door in front of you."
        Message1R = "You are now on a balcony where you can see dark clouds rolling in. A huge storm is coming. There is a door in front of you."
        Message1RI = "You are now in what looks like a very old library. Yet there is only one book in the library. There is a door in front of you."
        Message2 = "You are now in what seems to be an old kitchen."
        Message2L = "You are now in a long hallway which seems to have been victom to a massive battle. You see a door at the end of the hall."
        Message2R = "You are now in a very bland room with very few decorations. There is a door to your right and a door in front of you."
        Message2R2 = "You come to a room with 4 four paths. One on each side of you. One goes back where you just came. The other three are still unknown, but one has a strange glow to it."
        Message2R3 = "You are in the chambers of a powerfull warrior."
        Message3 = "You are in a hallway with four exits. One goes to the room you came from. One of the paths has no wind coming from it."
        Message3L = "You are in a room with four exits. One goes back from where you came."
        Message3L2 = "You seem to be in the dungon of the castle. You are in one of the cells."
        Message3LI = "You are in a strange cell with lots of weird paintings, symbols, and writing. You see lots of drawings of magic rods."
        Message3R = "You are in a boring room with nothing interesting in it. There is a door to your left."
        Message3RW = "You are now in a room made of nothing but pure crystals. There is one crystal shining very bright in front of you."
        Message4I = "You are now in a odd room. The room is filled with strangly sized objects. You see a two inch elephant in the corner and a six foot lamp on a desk."
        Message4L = "You are now in a small empty cell. There is a door in front of you and another one to the left."
        Message4LI = "You are now in a huge cell with many old items. There are some interesting items here. You also see a strange looking wall."
        Message4LMap = "You place your hand on the wall and all through it. You are now in a dusty, yet perfectly preserved, cell. You see what looks like drawings of excape plans all over the walls."
        Message5L = "You are now in a completely empty cell. There is nothing of interest."
        Message5L2 = "You are now in a small cell with tuna fish sandwitches scattered all over the floor."
        Message6 = "You are now in a very well decorated room made of gold and silver. There is a massive golded door in front of you."
        Message6LW = "You have been suddenly warped into a new room. This room is run down and looks like it could cave in at any time. There are four exits, three of which don't look very inviting."
        MessageWIN = "You open the great door and see a massive room filled with all of the treasure a person could even think of. You see the golden triangle and you run up and take it. You then excape from the now colapsing castle."
        MessageX1 = "You have entered a room made completely of pickles. There is a pond of pickle juice. You are now the overlord of all pickles!"
        MessageX2 = "You have entered a very very hairy room. You see lots of banana peals. You have now become the monkey king!"
        MessageX3 = "You have entered the home of the Chunkymeister. You look at him. He eats you. You are now in his stomach."
        MessageX4 = "You have entered the room of poop. It stinks. A lot."

        'Finished Checker'

        hasfinished = False

        ' Item Checker'

        hasBook = False
        ' Of the item flags, only these six are reset. hasPickle and hasBanana keep whatever value
        ' they already held.
        hasRod = False
        hasOrb = False
        hasSword = False
        hasMap = False
        hasWarp = False

        'Torch Fight Checkers'

        haspassedblock1 = False
        haspassedblock2 = False
        haspassedblock3 = False
        haspassedblock4 = False

    End Sub

End Class
End Namespace
