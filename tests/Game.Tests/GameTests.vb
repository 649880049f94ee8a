''' <summary>
''' Drives a live frmGame through its buttons and command box the way a player would, then checks
''' the tiles, labels and text the form shows. The constructor shows a fresh form for each test, and
''' the Ui base closes message boxes and disposes forms afterwards. Send types each string into
''' txtCommand and clicks btnSend, so the commands run in order against shared game state.
''' AssertRoom treats a room as reached when its tile is visible and lblGame begins with that room's
''' text. Dot and caret commands such as .warp, .allitems and ^win hand out items or force a win,
''' and backslash commands jump between rooms.
''' </summary>
Public Class GameTests
    Inherits Ui

    ''' <summary>
    ''' A field initialiser, so each test gets its own form, because xUnit builds a new class
    ''' instance per test.
    ''' </summary>
    Private ReadOnly Game As New frmGame

    Public Sub New()
        ' Showing the form raises its Load event before any test clicks anything.
        Game.Show()
        ' Where the menu's Begin Game leaves it.
        Game.Left = 0
    End Sub

    ''' <summary>Types a command and clicks Send, as a player does.</summary>
    Private Sub Send(ByVal ParamArray commands As String())
        ' Order matters, because each command acts on the state that the earlier ones left.
        For Each typed In commands
            Game.txtCommand.Text = typed
            ' PerformClick runs the same Click handler as a mouse click, with whatever text
            ' txtCommand holds at that moment.
            Game.btnSend.PerformClick()
        Next
    End Sub

    ''' <summary>
    ''' StartsWith allows the room description to run on past the expected opening words.
    ''' </summary>
    Private Sub AssertRoom(ByVal tile As PictureBox, ByVal text As String)
        Assert.True(tile.Visible)
        Assert.StartsWith(text, Game.lblGame.Text)
    End Sub

    <Fact>
    Public Sub ArrowsMoveAndADoorWaitsForItsItem()
        ' The arrow is followed by a click on Send, so the move takes the same path as a typed
        ' command.
        Game.btnUp.PerformClick()
        Game.btnSend.PerformClick()
        AssertRoom(Game.pic2, "You are now in a room with many decorations")
        Send("move: up")
        ' A refused move is reported in the command box itself, not in lblGame.
        Assert.Equal("cannot move forward", Game.txtCommand.Text)
        Game.btnLeft.PerformClick()
        Game.btnSend.PerformClick()
        Send("move: up")
        ' The room above shows its guard text, but tile 5 stays hidden until the book is used.
        Assert.StartsWith("A huge living brain", Game.lblGame.Text)
        Assert.False(Game.pic5.Visible)
        ' .book hands over the book, and the next move up uses it to pass.
        Send(".book", "move: up")
        AssertRoom(Game.pic5, "You use the long titled book")
        Send("move: back", "move: up")
        Assert.StartsWith("You are now in a long hallway", Game.lblGame.Text)
    End Sub

    <Fact>
    Public Sub GrabAndDropInTheItemsRoom()
        ' Backslash jumps need the warp crystal, so .warp comes first; room 4 starts out holding
        ' the book.
        Send(".warp", "\4")
        Assert.Equal("Items: Book", Game.lblItems.Text)
        ' Grabbing moves the book from the room's list into the inventory labels.
        Send("grab item")
        Assert.True(Game.lblBook.Visible)
        Assert.Equal("Items: None", Game.lblItems.Text)
        ' Leaving and returning shows the room's empty list survives the move; dropping then puts
        ' the book back.
        Send("move: up", "move: back", "drop item")
        Assert.Equal("Items: Book", Game.lblItems.Text)
        Assert.False(Game.lblBook.Visible)
    End Sub

    <Fact>
    Public Sub WarpsNeedTheCrystal()
        ' Without the crystal the jump is refused: tile 9 stays hidden and the command is left as
        ' typed.
        Send("\9")
        Assert.False(Game.pic9.Visible)
        Assert.Equal("\9", Game.txtCommand.Text)
        Send(".warp", "\9")
        AssertRoom(Game.pic9, "You are in the chambers")
    End Sub

    <Fact>
    Public Sub DyingInRoom22ClearsItemsAndTiles()
        ' Every item is held when entering room 22, so the test can see the death clear them.
        Send(".allitems", "\22", "move: up")
        Assert.Equal("You have died", Game.txtCommand.Text)
        AssertRoom(Game.pic0, "You are standing in the entrance")
        ' Death resets the game to the entrance, hides tile 22 again and empties the inventory,
        ' warp crystal included.
        Assert.False(Game.pic22.Visible Or Game.lblBook.Visible Or Game.lblWarp.Visible)
    End Sub

    <Fact>
    Public Sub WinningOpensRoom0sRightExitAndContinueResets()
        ' Room 23 is the winning room; winning writes to lblItems and offers Continue.
        Send(".warp", "\23", "move: up")
        Assert.Equal("You have won!", Game.lblItems.Text)
        Assert.True(Game.btnContinue.Visible)
        ' After a win the entrance has a right exit that leads to tile -1.
        Send("\0", "move: right")
        AssertRoom(Game.picNeg1, "You stare into a crystal")
        ' Continue resets the game and removes the crystal, so the \5 jump below must fail.
        Game.btnContinue.PerformClick()
        Assert.StartsWith("You are standing in the entrance", Game.lblGame.Text)
        Assert.False(Game.lblWarp.Visible Or Game.btnContinue.Visible)
        Send("\5")
        Assert.False(Game.pic5.Visible)
    End Sub

    <Fact>
    Public Sub TestCommands()
        Send(".allitems")
        ' .allitems shows all eight item labels, and holding the map also reveals btnMap.
        For Each item In {Game.lblBook, Game.lblRod, Game.lblOrb, Game.lblSword, Game.lblMap, Game.lblWarp, Game.lblPickle, Game.lblBanana}
            Assert.True(item.Visible)
        Next
        Assert.True(Game.btnMap.Visible)
        ' ^win goes straight to the won state, which disables Send.
        Send("^win")
        Assert.False(Game.btnSend.Enabled)
        Assert.True(Game.btnContinue.Visible)
    End Sub

    <Fact>
    Public Sub SaveThenLoadRestoresTheGame()
        ' The save is taken after grabbing the book in room 4, so it holds the room, the inventory
        ' and the crystal together.
        Send(".warp", "\4", "grab item")
        Game.btnSave.PerformClick()
        Assert.True(Game.lblSaveTime.Visible)
        ' Continue clears the game first, so anything Load shows can only come from the save.
        Game.btnContinue.PerformClick()
        Game.btnLoad.PerformClick()
        Assert.True(Game.lblBook.Visible And Game.lblWarp.Visible)
        ' Load returns to room 4, and its exits work as before: up leads to room 8.
        Assert.StartsWith("You are now in what looks like a very old library", Game.lblGame.Text)
        Send("move: up")
        AssertRoom(Game.pic8, "You come to a room with 4 four paths")
    End Sub

    <Fact>
    Public Sub LoadWithoutASaveSaysSo()
        ' With progress.txt gone, Load only shows a message box, which the base class closes and
        ' records by caption.
        IO.File.Delete("progress.txt")
        Game.btnLoad.PerformClick()
        Assert.Equal({"No saved data"}, Boxes)
    End Sub

    <Fact>
    Public Sub InfoShowsTheSelectedItemAndTheMap()
        ' Anywhere on screen, the panel still rises to the form's top.
        Game.Top = 8
        ' Both items must be held so that each can be selected for the info panel.
        Send(".orb", ".map")
        ' Labels have no PerformClick, so the base class raises OnClick directly; the selected
        ' item turns red.
        Click(Game.lblOrb)
        Assert.Equal(Color.Red, Game.lblOrb.ForeColor)
        Game.btnInfo.PerformClick()
        Assert.Equal("Orb - 3498", Game.lblInfoTitle.Text)
        Assert.Equal({0, 24, 56}, {Game.picInfoTop.Top, Game.lblInfoTitle.Top, Game.lblInfo.Top})
        ' btnInfo stays disabled while the panel is open, so the panel cannot be opened twice.
        Assert.False(Game.btnInfo.Enabled)
        Game.btnHideInfo.PerformClick()
        Assert.False(Game.lblInfo.Visible)
        Click(Game.lblMap)
        Game.btnInfo.PerformClick()
        Assert.Equal("Map - 6510", Game.lblInfoTitle.Text)
        Assert.True(Game.picMap.Visible)
        Assert.Equal({24, 32, 48}, {Game.picMapTop.Top, Game.picMapL.Top, Game.picMap.Top})
        Game.btnHideInfo.PerformClick()
        Game.btnInfo.PerformClick()
        ' Opening info a second time for the map lands the map pieces on the same tops, so offsets
        ' do not add up.
        Assert.Equal({24, 32, 48}, {Game.picMapTop.Top, Game.picMapL.Top, Game.picMap.Top})
        Game.btnHideMap.PerformClick()
        Assert.False(Game.picMap.Visible)
        Game.btnHideInfo.PerformClick()
        ' When hidden, the panel pieces rest lower down, at these tops.
        Assert.Equal({224, 232, 280}, {Game.picInfoTop.Top, Game.btnHideInfo.Top, Game.lblInfo.Top})
    End Sub

    <Fact>
    Public Sub MapShowsTheCurrentRoom()
        Send(".map", "move: up")
        Game.btnMap.PerformClick()
        ' Opening the map moves its bottom piece to 680, and hiding it returns the piece to 536.
        Assert.Equal(680, Game.picPMapBottom.Top)
        Assert.True(Game.picCurRoom.Visible)
        ' picCurRoom sits on the tile of the player's current room and follows each move.
        Assert.Equal(Game.pic2.Location, Game.picCurRoom.Location)
        Send("move: back")
        Assert.Equal(Game.pic0.Location, Game.picCurRoom.Location)
        Game.btnHideMapInfo.PerformClick()
        Assert.Equal(536, Game.picPMapBottom.Top)
        Assert.False(Game.picCurRoom.Visible)
    End Sub

    <Fact>
    Public Sub ScreensOpenFromTheGame()
        ' \map and \fullmap open the separate map forms even without the crystal.
        Send("\map", "\fullmap")
        Assert.True(Open(Of frmMap)().Visible And Open(Of frmFullMap)().Visible)
        Game.btnHelp.PerformClick()
        Assert.True(Open(Of frmHelp)().Visible)
        Game.btnControls.PerformClick()
        ' A second Controls click leaves frmControls at Top 0 instead of sliding it away.
        Game.btnControls.PerformClick()
        Assert.Equal(0, Open(Of frmControls)().Top)
    End Sub

    <Fact>
    Public Sub MinimizeAndShow()
        ' Moved off the 8-pixel steps, as a dragged window is.
        Game.Left = 5
        Game.btnMinimize.PerformClick()
        ' Minimizing parks the form 248 pixels left of the screen's right edge, even when it
        ' starts off the 8-pixel steps.
        Assert.Equal(Screen.PrimaryScreen.Bounds.Right - 248, Game.Left)
        ' Nudged again, so Show must land exactly on 0 and not step past it.
        Game.Left += 3
        Game.btnShow.PerformClick()
        Assert.Equal(0, Game.Left)
        Assert.True(Game.btnMinimize.Visible)
    End Sub

    <Fact>
    Public Sub LetteredRoomRefusesMovesAndWarpsOut()
        ' \x1 is a lettered room reached with the crystal, and arriving there shows the pickle.
        Send(".warp", "\x1")
        Assert.True(Game.lblPickle.Visible)
        Send("move: up")
        Assert.Equal("cannot move forward", Game.txtCommand.Text)
        ' Warping out still works where moves do not, and picCurRoom follows the jump.
        Send("\0")
        AssertRoom(Game.pic0, "You are standing in the entrance")
        Assert.Equal(Game.pic0.Location, Game.picCurRoom.Location)
    End Sub
End Class
