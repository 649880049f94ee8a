Namespace Run
Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles one command from txtCommand per click by passing it through a fixed chain of stages:
    ''' movement for the numbered rooms, refusals for the lettered rooms, marker placement with grab
    ''' and drop (numbered rooms only), the two map commands, the warps, the win shortcut and the
    ''' test commands. Each stage reads txtCommand after earlier stages may have cleared or replaced
    ''' it, so a command is used by the first stage that acts on it. The state is kept in form
    ''' fields shared with the button handlers: inroom, the has flags, the haspassedblock flags,
    ''' hasfinished, the room tiles, picRP and picCurRoom.
    ''' </summary>
    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        ' Numbered rooms -1 to 24 are tested through a conversion to Double, only while inroom
        ' holds a number. The lettered rooms reached by warp are tested as the strings "X1" to "X4"
        ' further down.
        If IsNumeric(inroom) Then
        ' Room 0 has an up exit to room 2 that is always open, and a right exit to room -1 that
        ' opens only after a win. Worked pass: with inroom 0 and "move: up", inroom becomes 2 and
        ' the text is cleared. The room 2 block further down then sees inroom 2 but an empty
        ' command and does nothing, and the placement step moves the marker onto pic2.
        If CType(inroom, Double) = 0 Then
            If txtCommand.Text = "move: up" Then
                inroom = 2
                lblGame.Text = Message1
                ' lblItems shows what is lying in the room, not what is held, since held items
                ' appear as the visible item labels. Room 2 holds nothing, so it always reads
                ' None.
                lblItems.Text = "Items: None"
                ' Each successful move clears txtCommand. The room blocks are separate If
                ' statements checked in order, so the block for the room just entered runs later
                ' in this same pass. With the text cleared it matches nothing. If "move: up" were
                ' left in place, room 2's block would overwrite the text with "cannot move
                ' forward".
                txtCommand.Text = ""
                ' Room tiles record visited rooms. Moves and warps only ever show them, and only
                ' the death reset in room 22 hides them.
                pic2.Visible = True
                ' Image.FromFile resolves a relative name against the current working directory.
                ' It throws FileNotFoundException if the gif is not there.
                picRP.Image = Image.FromFile("mleftdownright.gif")
            End If
            If txtCommand.Text = "move: left" Then
                ' A refusal replaces the command text. No later branch matches a refusal, so
                ' nothing else happens on this click.
                txtCommand.Text = "cannot move left"
            End If
            ' The two hasfinished branches below exclude each other because nothing between them
            ' changes hasfinished. After a win the text is cleared, and before a win it becomes a
            ' refusal.
            If txtCommand.Text = "move: right" Then
                ' Room -1 is reachable on foot only after a win; otherwise only the "\-1" warp
                ' leads there.
                If hasfinished = True Then
                    inroom = -1
                    lblGame.Text = MessageNeg1
                    If hasWarp = False Then
                        ' Room -1 holds the Warp Crystal. It is listed only while it is not held.
                        lblItems.Text = "Items: Warp Crystal"
                    End If
                    If hasWarp = True Then
                        lblItems.Text = "Items: None"
                    End If
                    txtCommand.Text = ""
                    picNeg1.Visible = True
                    picRP.Image = Image.FromFile("mleft.gif")
                End If
                If hasfinished = False Then
                    txtCommand.Text = "cannot move right"
                End If
            End If
            ' The arrow button handlers fill in only left, up and right, so "move: back" reaches a
            ' room block only when it is typed into the box.
            If txtCommand.Text = "move: back" Then
                txtCommand.Text = "cannot move backward"
            End If
        End If
        ' Room 0's block runs first. A move from 0 into room -1 has already cleared the text by
        ' the time this block is tested.
        If CType(inroom, Double) = -1 Then
            ' Room -1 has a single exit, left back to room 0. The refusal wording differs between
            ' rooms ("backward", "backwards"). No code here compares against these texts, so they
            ' can be reworded without changing behaviour.
            If txtCommand.Text = "move: up" Then
                txtCommand.Text = "cannot move forward"
            End If
            If txtCommand.Text = "move: left" Then
                inroom = 0
                lblGame.Text = Message0
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic0.Visible = True
                ' This image is used on every return from room -1, whatever hasfinished is, while
                ' the back exit from room 2 chooses between two images. A "\-1" warp can bring the
                ' player to room -1 before a win, and this image is still used then.
                picRP.Image = Image.FromFile("mupleft.gif")
            End If
            If txtCommand.Text = "move: right" Then
                txtCommand.Text = "cannot move right"
            End If
            If txtCommand.Text = "move: back" Then
                txtCommand.Text = "cannot move backwards"
            End If
        End If
        ' Room 2 is the hub above room 0: left leads to 1, right to 3 and back to 0, while up is
        ' refused. The blocks for rooms 1 and 3 are tested later in this pass, so those two moves
        ' rely on the cleared text. The move back to 0 lands in a block that has already been
        ' passed.
        If CType(inroom, Double) = 2 Then
            If txtCommand.Text = "move: up" Then
                txtCommand.Text = "cannot move forward"
            End If
            If txtCommand.Text = "move: left" Then
                inroom = 1
                lblGame.Text = Message1L
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic1.Visible = True
                picRP.Image = Image.FromFile("mupright.gif")
            End If
            If txtCommand.Text = "move: right" Then
                inroom = 3
                lblGame.Text = Message1R
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic3.Visible = True
                picRP.Image = Image.FromFile("mupleft.gif")
            End If
            If txtCommand.Text = "move: back" Then
                inroom = 0
                lblGame.Text = Message0
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic0.Visible = True
                ' Once hasfinished is True, room 0 also has its right exit, so a different map
                ' image is chosen.
                If hasfinished = True Then
                    picRP.Image = Image.FromFile("mupleft.gif")
                ElseIf hasfinished = False Then
                    picRP.Image = Image.FromFile("mup.gif")
                End If
            End If
        End If
        ' Room 1 is reached from room 2's left exit or by the "\1" warp. Its up exit needs the
        ' book, right returns to room 2, and left and back are refused.
        If CType(inroom, Double) = 1 Then
            If txtCommand.Text = "move: up" Then
                If hasBook = True Then
                    inroom = 5
                    ' The True test must come before the False test that sets the flag. If the
                    ' order were reversed, the first crossing would set haspassedblock1 and then
                    ' fall into the True test, which would overwrite the prefixed text with the
                    ' plain message.
                    If haspassedblock1 = True Then
                        lblGame.Text = Message2L
                    End If
                    If haspassedblock1 = False Then
                        ' The obstacle text is prefixed only the first time through.
                        ' haspassedblock1 records that, and the death reset does not clear it.
                        lblGame.Text = "You use the long titled book to smite the giant brain with infinate knowledge and massive words. " & Message2L
                        haspassedblock1 = True
                    End If
                    lblItems.Text = "Items: None"
                    txtCommand.Text = ""
                    pic5.Visible = True
                    picRP.Image = Image.FromFile("mupdown.gif")
                End If
                If hasBook = False Then
                    ' While blocked, inroom and txtCommand stay unchanged, so pressing Send again
                    ' repeats the same check.
                    lblGame.Text = "A huge living brain is blocking your way with big words and massive amounts of knowledge."
                End If
            End If
            If txtCommand.Text = "move: left" Then
                txtCommand.Text = "cannot move left"
            End If
            If txtCommand.Text = "move: right" Then
                inroom = 2
                lblGame.Text = Message1
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic2.Visible = True
                picRP.Image = Image.FromFile("mleftdownright.gif")
            End If
            If txtCommand.Text = "move: back" Then
                txtCommand.Text = "cannot move backwards"
            End If
        End If
        ' Room 3 exits: up to 7 and left to 2. Room 7's block comes later in this pass, so
        ' clearing the text here keeps room 7 from acting on the same "move: up". Without that, a
        ' player holding the rod would go straight on to room 14.
        If CType(inroom, Double) = 3 Then
            If txtCommand.Text = "move: up" Then
                inroom = 7
                lblGame.Text = Message2R
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic7.Visible = True
                picRP.Image = Image.FromFile("mupdownright.gif")
            End If
            If txtCommand.Text = "move: left" Then
                inroom = 2
                lblGame.Text = Message1
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic2.Visible = True
                picRP.Image = Image.FromFile("mleftdownright.gif")
            End If
            If txtCommand.Text = "move: right" Then
                txtCommand.Text = "cannot move right"
            End If
            If txtCommand.Text = "move: back" Then
                txtCommand.Text = "cannot move backward"
            End If
        End If
        ' Room 4's only exit is up to room 8, the same link that room 8's back exit uses in the
        ' other direction.
        If CType(inroom, Double) = 4 Then
            If txtCommand.Text = "move: up" Then
                inroom = 8
                lblGame.Text = Message2R2
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic8.Visible = True
                picRP.Image = Image.FromFile("all.gif")
            End If
            If txtCommand.Text = "move: left" Then
                txtCommand.Text = "cannot move left"
            End If
            If txtCommand.Text = "move: right" Then
                txtCommand.Text = "cannot move right"
            End If
            If txtCommand.Text = "move: back" Then
                txtCommand.Text = "cannot move backwards"
            End If
        End If
        ' Room 5 lies between the book gate and room 12. Up goes on to 12, and back returns to 1
        ' without checking hasBook, so the gate applies only when moving from 1 to 5.
        If CType(inroom, Double) = 5 Then
            If txtCommand.Text = "move: up" Then
                inroom = 12
                lblGame.Text = Message3L
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic12.Visible = True
                picRP.Image = Image.FromFile("all.gif")
            End If
            If txtCommand.Text = "move: left" Then
                txtCommand.Text = "cannot move left"
            End If
            If txtCommand.Text = "move: right" Then
                txtCommand.Text = "cannot move right"
            End If
            If txtCommand.Text = "move: back" Then
                inroom = 1
                lblGame.Text = Message1L
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic1.Visible = True
                picRP.Image = Image.FromFile("mupright.gif")
            End If
        End If
        ' Room 6 is a dead end below room 13. Its up exit needs no item, unlike room 12's side
        ' entrance to 13, which needs the orb.
        If CType(inroom, Double) = 6 Then
            If txtCommand.Text = "move: up" Then
                inroom = 13
                lblGame.Text = Message3
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic13.Visible = True
                picRP.Image = Image.FromFile("all.gif")
            End If
            If txtCommand.Text = "move: left" Then
                txtCommand.Text = "cannot move left"
            End If
            If txtCommand.Text = "move: right" Then
                txtCommand.Text = "cannot move right"
            End If
            If txtCommand.Text = "move: back" Then
                txtCommand.Text = "cannot move backward"
            End If
        End If
        ' Room 7 exits: up to 14 behind the rod, right to 8 and back to 3.
        If CType(inroom, Double) = 7 Then
            If txtCommand.Text = "move: up" Then
                ' Progress chain: the book from room 4 opens 1 to 5, and the rod from room 10
                ' opens 7 to 14. The sword from room 17 opens 8 to 15, and the orb from room 19
                ' opens 12 and 13 in both directions. Room 15 leads on to 22, 23 and the win in
                ' 24.
                If hasRod = True Then
                    inroom = 14
                    If haspassedblock2 = True Then
                        lblGame.Text = Message3R
                    End If
                    ' The rod's prefix is shown only on the first crossing from room 7 to 14. The
                    ' way back from 14 to 7 never checks hasRod.
                    If haspassedblock2 = False Then
                        lblGame.Text = "The Chunkymeister Rod decides to eat the abyss, clearing the way. " & Message3R
                        haspassedblock2 = True
                    End If
                    lblItems.Text = "Items: None"
                    txtCommand.Text = ""
                    pic14.Visible = True
                    picRP.Image = Image.FromFile("mleftdown.gif")
                End If
                If hasRod = False Then
                    lblGame.Text = "A huge abyss of darkness, pain, and suffering lies before the door."
                End If
            End If
            If txtCommand.Text = "move: left" Then
                txtCommand.Text = "cannot move left"
            End If
            ' Room 8's block comes later in this pass. The cleared text stops room 8 from treating
            ' the same "move: right" as its own move on to room 9.
            If txtCommand.Text = "move: right" Then
                inroom = 8
                lblGame.Text = Message2R2
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic8.Visible = True
                picRP.Image = Image.FromFile("all.gif")
            End If
            If txtCommand.Text = "move: back" Then
                inroom = 3
                lblGame.Text = Message1R
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic3.Visible = True
                picRP.Image = Image.FromFile("mupleft.gif")
            End If
        End If
        ' Room 8 connects in four directions: up to 15 behind the sword, left to 7, right to 9 and
        ' back to room 4, where the book lies.
        If CType(inroom, Double) = 8 Then
            If txtCommand.Text = "move: up" Then
                ' Gigantor blocks room 8's up exit until the sword is held. The prefix appears
                ' once, tracked by haspassedblock4.
                If hasSword = True Then
                    inroom = 15
                    If haspassedblock4 = True Then
                        lblGame.Text = Message3RW
                    End If
                    If haspassedblock4 = False Then
                        lblGame.Text = "You swing the Sword of Elkcip at Gigantor and watch as Gigantor fades into a massive black abyss. " & Message3RW
                        haspassedblock4 = True
                    End If
                    lblItems.Text = "Items: None"
                    txtCommand.Text = ""
                    pic15.Visible = True
                    picRP.Image = Image.FromFile("mdown.gif")
                End If
                If hasSword = False Then
                    lblGame.Text = "A huge and unpassible monster named Gigantor is blocking the way."
                End If
            End If
            If txtCommand.Text = "move: left" Then
                inroom = 7
                lblGame.Text = Message2R
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic7.Visible = True
                picRP.Image = Image.FromFile("mupdownright.gif")
            End If
            If txtCommand.Text = "move: right" Then
                inroom = 9
                lblGame.Text = Message2R3
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic9.Visible = True
                picRP.Image = Image.FromFile("mleft.gif")
            End If
            ' Room 4's block was tested earlier in this pass, so its up exit cannot fire again on
            ' this click.
            If txtCommand.Text = "move: back" Then
                inroom = 4
                lblGame.Text = Message1RI
                ' Room 4 holds the book and is entered only from room 8's back exit or the "\4"
                ' warp. The book is listed only while hasBook is False.
                If hasBook = False Then
                    lblItems.Text = "Items: Book"
                End If
                If hasBook = True Then
                    lblItems.Text = "Items: None"
                End If
                txtCommand.Text = ""
                pic4.Visible = True
                picRP.Image = Image.FromFile("mup.gif")
            End If
        End If
        ' Room 9 is a dead end whose one exit leads left to room 8.
        If CType(inroom, Double) = 9 Then
            If txtCommand.Text = "move: up" Then
                txtCommand.Text = "cannot move forward"
            End If
            If txtCommand.Text = "move: left" Then
                inroom = 8
                lblGame.Text = Message2R2
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic8.Visible = True
                picRP.Image = Image.FromFile("all.gif")
            End If
            If txtCommand.Text = "move: right" Then
                txtCommand.Text = "cannot move right"
            End If
            If txtCommand.Text = "move: back" Then
                txtCommand.Text = "cannot move backwards"
            End If
        End If
        ' Room 10, where the rod lies, opens only to the right toward room 11. It is reached from
        ' room 11's left exit or by the "\10" warp.
        If CType(inroom, Double) = 10 Then
            If txtCommand.Text = "move: up" Then
                txtCommand.Text = "cannot move forward"
            End If
            If txtCommand.Text = "move: left" Then
                txtCommand.Text = "cannot move left"
            End If
            If txtCommand.Text = "move: right" Then
                inroom = 11
                lblGame.Text = Message3L2
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic11.Visible = True
                picRP.Image = Image.FromFile("mleftright.gif")
            End If
            If txtCommand.Text = "move: back" Then
                txtCommand.Text = "cannot move backward"
            End If
        End If
        ' Room 11 is a corridor, with left to room 10 and right to room 12. Up and back are
        ' refused.
        If CType(inroom, Double) = 11 Then
            If txtCommand.Text = "move: up" Then
                txtCommand.Text = "cannot move forward"
            End If
            If txtCommand.Text = "move: left" Then
                inroom = 10
                lblGame.Text = Message3LI
                ' Room 10 holds the rod. It is listed only while hasRod is False.
                If hasRod = False Then
                    lblItems.Text = "Items: Rod"
                End If
                If hasRod = True Then
                    lblItems.Text = "Items: None"
                End If
                txtCommand.Text = ""
                pic10.Visible = True
                picRP.Image = Image.FromFile("mright.gif")
            End If
            If txtCommand.Text = "move: right" Then
                inroom = 12
                lblGame.Text = Message3L
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic12.Visible = True
                picRP.Image = Image.FromFile("all.gif")
            End If
            If txtCommand.Text = "move: back" Then
                txtCommand.Text = "cannot move backward"
            End If
        End If
        ' Room 12 exits: up to 18, left to 11, right to 13 behind the orb and back to 5.
        If CType(inroom, Double) = 12 Then
            If txtCommand.Text = "move: up" Then
                inroom = 18
                lblGame.Text = Message4L
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic18.Visible = True
                picRP.Image = Image.FromFile("mupdownleft.gif")
            End If
            If txtCommand.Text = "move: left" Then
                inroom = 11
                lblGame.Text = Message3L2
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic11.Visible = True
                picRP.Image = Image.FromFile("mleftright.gif")
            End If
            If txtCommand.Text = "move: right" Then
                ' Room 12's right exit and room 13's left exit share hasOrb and haspassedblock3.
                ' The orb text appears once, whichever direction is used first. Passing does not
                ' change hasOrb.
                If hasOrb = True Then
                    inroom = 13
                    If haspassedblock3 = True Then
                        lblGame.Text = Message3
                    End If
                    If haspassedblock3 = False Then
                        lblGame.Text = "You use the Shrinking Orb to shrink down and get through the hole in the wall. The orb has burned out. " & Message3
                        haspassedblock3 = True
                    End If
                    lblItems.Text = "Items: None"
                    txtCommand.Text = ""
                    pic13.Visible = True
                    picRP.Image = Image.FromFile("all.gif")
                End If
                If hasOrb = False Then
                    lblGame.Text = "You come to a wall with a small hole in it."
                End If
            End If
            ' Back returns to room 5, whose block has already been passed, and this direction
            ' never consults the book gate between rooms 1 and 5.
            If txtCommand.Text = "move: back" Then
                inroom = 5
                lblGame.Text = Message2L
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic5.Visible = True
                picRP.Image = Image.FromFile("mupdown.gif")
            End If
        End If
        ' Room 13 exits: up to 19 where the orb lies, left to 12 behind the orb, right to 14 and
        ' back to 6. Without the orb, room 13 is reached by way of room 14, which is entered from
        ' room 7 with the rod. The orb then opens the wall between 12 and 13.
        If CType(inroom, Double) = 13 Then
            If txtCommand.Text = "move: up" Then
                inroom = 19
                lblGame.Text = Message4I
                ' Room 19 holds the orb, reached from room 13's up exit. It is listed only while
                ' hasOrb is False.
                If hasOrb = False Then
                    lblItems.Text = "Items: Orb"
                End If
                If hasOrb = True Then
                    lblItems.Text = "Items: None"
                End If
                txtCommand.Text = ""
                pic19.Visible = True
                picRP.Image = Image.FromFile("mdown.gif")
            End If
            If txtCommand.Text = "move: left" Then
                If hasOrb = True Then
                    inroom = 12
                    If haspassedblock3 = True Then
                        lblGame.Text = Message3L
                    End If
                    If haspassedblock3 = False Then
                        lblGame.Text = "You use the Shrinking Orb to shrink down and get through the hole in the wall. The orb has burned out. " & Message3L
                        haspassedblock3 = True
                    End If
                    lblItems.Text = "Items: None"
                    txtCommand.Text = ""
                    pic12.Visible = True
                    picRP.Image = Image.FromFile("all.gif")
                End If
                If hasOrb = False Then
                    lblGame.Text = "You come to a wall with a small hole in it."
                End If
            End If
            ' From room 13 the right exit to 14 is open without the rod. Only the up exit from 7
            ' checks for it.
            If txtCommand.Text = "move: right" Then
                inroom = 14
                lblGame.Text = Message3R
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic14.Visible = True
                picRP.Image = Image.FromFile("mleftdown.gif")
            End If
            If txtCommand.Text = "move: back" Then
                ' Room 6 is entered only from room 13's back exit or the "\6" warp. Its only exit
                ' leads back up to 13.
                inroom = 6
                lblGame.Text = Message2
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic6.Visible = True
                picRP.Image = Image.FromFile("mup.gif")
            End If
        End If
        ' Room 14 exits: left to 13 and back to 7. The back exit needs no rod, and room 7's block
        ' has already been passed in this pass.
        If CType(inroom, Double) = 14 Then
            If txtCommand.Text = "move: up" Then
                txtCommand.Text = "cannot move forward"
            End If
            If txtCommand.Text = "move: left" Then
                inroom = 13
                lblGame.Text = Message3
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic13.Visible = True
                picRP.Image = Image.FromFile("all.gif")
            End If
            If txtCommand.Text = "move: right" Then
                txtCommand.Text = "cannot move right"
            End If
            If txtCommand.Text = "move: back" Then
                inroom = 7
                lblGame.Text = Message2R
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic7.Visible = True
                picRP.Image = Image.FromFile("mupdownright.gif")
            End If
        End If
        ' Room 15 exits: up to 22 and back to 8. Room 22's block comes later, so if "move: up"
        ' were left in the box it would trigger the death reset on this same click.
        If CType(inroom, Double) = 15 Then
            If txtCommand.Text = "move: up" Then
                inroom = 22
                lblGame.Text = Message6LW
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic22.Visible = True
                picRP.Image = Image.FromFile("all.gif")
            End If
            If txtCommand.Text = "move: left" Then
                txtCommand.Text = "cannot move left"
            End If
            If txtCommand.Text = "move: right" Then
                txtCommand.Text = "cannot move right"
            End If
            If txtCommand.Text = "move: back" Then
                inroom = 8
                lblGame.Text = Message2R2
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic8.Visible = True
                picRP.Image = Image.FromFile("all.gif")
            End If
        End If
        ' Room 16, where the map lies, has one exit, right to room 17. That move lands in room
        ' 17's later block with the text already cleared.
        If CType(inroom, Double) = 16 Then
            If txtCommand.Text = "move: up" Then
                txtCommand.Text = "cannot move forward"
            End If
            If txtCommand.Text = "move: left" Then
                txtCommand.Text = "cannot move left"
            End If
            If txtCommand.Text = "move: right" Then
                inroom = 17
                lblGame.Text = Message4LI
                ' Room 17 holds the sword. Every entry into room 17 lists it only while hasSword
                ' is False.
                If hasSword = False Then
                    lblItems.Text = "Items: Sword"
                End If
                If hasSword = True Then
                    lblItems.Text = "Items: None"
                End If
                txtCommand.Text = ""
                pic17.Visible = True
                picRP.Image = Image.FromFile("muprightleft.gif")
            End If
            If txtCommand.Text = "move: back" Then
                txtCommand.Text = "cannot move backward"
            End If
        End If
        ' Room 17 exits: up to 20, right to 18, and left to 16 only once hasfinished is True.
        If CType(inroom, Double) = 17 Then
            If txtCommand.Text = "move: up" Then
                inroom = 20
                lblGame.Text = Message5L2
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic20.Visible = True
                picRP.Image = Image.FromFile("mdown.gif")
            End If
            If txtCommand.Text = "move: left" Then
                ' As with room 0's right exit, hasfinished alone decides. It is set by reaching
                ' room 24 or by the "^win" shortcut.
                If hasfinished = True Then
                    inroom = 16
                    ' Room 16 holds the map. Apart from warps and test commands, it is reachable
                    ' only after a win.
                    lblGame.Text = Message4LMap
                    If hasMap = False Then
                        lblItems.Text = "Items: Map"
                    End If
                    If hasMap = True Then
                        lblItems.Text = "Items: None"
                    End If
                    txtCommand.Text = ""
                    pic16.Visible = True
                    picRP.Image = Image.FromFile("mright.gif")
                End If
                If hasfinished = False Then
                    txtCommand.Text = "cannot move left"
                End If
            End If
            ' Room 18's block comes later. With the text cleared, room 18 does not turn this move
            ' into its own refusal, "cannot move right".
            If txtCommand.Text = "move: right" Then
                inroom = 18
                lblGame.Text = Message4L
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic18.Visible = True
                picRP.Image = Image.FromFile("mupleftdown.gif")
            End If
            If txtCommand.Text = "move: back" Then
                txtCommand.Text = "cannot move backward"
            End If
        End If
        ' Room 18 exits: up to 21, left to 17 and back to 12. Moves left and back land in blocks
        ' already passed, so only the move up into 21 depends on clearing the text.
        If CType(inroom, Double) = 18 Then
            If txtCommand.Text = "move: up" Then
                inroom = 21
                lblGame.Text = Message5L
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic21.Visible = True
                picRP.Image = Image.FromFile("mdown.gif")
            End If
            If txtCommand.Text = "move: left" Then
                inroom = 17
                lblGame.Text = Message4LI
                If hasSword = False Then
                    lblItems.Text = "Items: Sword"
                End If
                If hasSword = True Then
                    lblItems.Text = "Items: None"
                End If
                txtCommand.Text = ""
                pic17.Visible = True
                ' Room 17's left exit exists only after a win, so the map image depends on
                ' hasfinished.
                If hasfinished = True Then
                    picRP.Image = Image.FromFile("muprightleft.gif")
                ElseIf hasfinished = False Then
                    picRP.Image = Image.FromFile("mupright.gif")
                End If
            End If
            If txtCommand.Text = "move: right" Then
                txtCommand.Text = "cannot move right"
            End If
            If txtCommand.Text = "move: back" Then
                inroom = 12
                lblGame.Text = Message3L
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic12.Visible = True
                picRP.Image = Image.FromFile("all.gif")
            End If
        End If
        ' Room 19 is a dead end, and back to 13 is its only exit.
        If CType(inroom, Double) = 19 Then
            If txtCommand.Text = "move: up" Then
                txtCommand.Text = "cannot move forward"
            End If
            If txtCommand.Text = "move: left" Then
                txtCommand.Text = "cannot move left"
            End If
            If txtCommand.Text = "move: right" Then
                txtCommand.Text = "cannot move right"
            End If
            If txtCommand.Text = "move: back" Then
                inroom = 13
                lblGame.Text = Message3
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic13.Visible = True
                picRP.Image = Image.FromFile("all.gif")
            End If
        End If
        ' Room 20 is a dead end above room 17, and its only exit leads back there.
        If CType(inroom, Double) = 20 Then
            If txtCommand.Text = "move: up" Then
                txtCommand.Text = "cannot move forward"
            End If
            If txtCommand.Text = "move: left" Then
                txtCommand.Text = "cannot move left"
            End If
            If txtCommand.Text = "move: right" Then
                txtCommand.Text = "cannot move right"
            End If
            If txtCommand.Text = "move: back" Then
                inroom = 17
                lblGame.Text = Message4LI
                If hasSword = False Then
                    lblItems.Text = "Items: Sword"
                End If
                If hasSword = True Then
                    lblItems.Text = "Items: None"
                End If
                txtCommand.Text = ""
                pic17.Visible = True
                ' Walking back from room 20 picks the room 17 image by hasfinished, the same way
                ' walking in from room 18 does.
                If hasfinished = True Then
                    picRP.Image = Image.FromFile("muprightleft.gif")
                ElseIf hasfinished = False Then
                    picRP.Image = Image.FromFile("mupright.gif")
                End If
            End If
        End If
        ' Room 21 is a dead end above room 18, and back is its only exit.
        If CType(inroom, Double) = 21 Then
            If txtCommand.Text = "move: up" Then
                txtCommand.Text = "cannot move forward"
            End If
            If txtCommand.Text = "move: left" Then
                txtCommand.Text = "cannot move left"
            End If
            If txtCommand.Text = "move: right" Then
                txtCommand.Text = "cannot move right"
            End If
            If txtCommand.Text = "move: back" Then
                inroom = 18
                lblGame.Text = Message4L
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic18.Visible = True
                picRP.Image = Image.FromFile("mupleftdown.gif")
            End If
        End If
        ' Room 22 is a branch point. "up" is the death reset, "left" returns straight to room 0,
        ' and "right" continues toward the winning room.
        If CType(inroom, Double) = 22 Then
            If txtCommand.Text = "move: up" Then
                ' Dying clears every held item and its label, and hides every visited tile except
                ' room 0. hasfinished and the haspassedblock flags are kept, so exits opened by
                ' winning stay open and the one-time obstacle messages are not shown again.
                hasBook = False
                hasRod = False
                hasOrb = False
                hasSword = False
                hasMap = False
                hasWarp = False
                hasPickle = False
                hasBanana = False
                lblBook.Visible = False
                lblRod.Visible = False
                lblOrb.Visible = False
                lblSword.Visible = False
                lblMap.Visible = False
                lblWarp.Visible = False
                lblPickle.Visible = False
                lblBanana.Visible = False
                btnMap.Visible = False
                ' inroom is set to 0 here, so the blocks for rooms 23 and 24 tested later in this
                ' pass do not match, and the placement step puts the marker on pic0.
                inroom = 0
                lblGame.Text = Message0
                lblItems.Text = "Items: None"
                ' This text is left in the command box instead of being cleared. No branch matches
                ' it, so nothing else acts on this click.
                txtCommand.Text = "You have died"
                ' Room -1's tile is hidden with the others, so after dying it appears again only
                ' when the player reaches room -1 by a move or a warp.
                picNeg1.Visible = False
                pic0.Visible = True
                pic1.Visible = False
                pic2.Visible = False
                pic3.Visible = False
                pic4.Visible = False
                pic5.Visible = False
                pic6.Visible = False
                pic7.Visible = False
                pic8.Visible = False
                pic9.Visible = False
                pic10.Visible = False
                pic11.Visible = False
                pic12.Visible = False
                pic13.Visible = False
                pic14.Visible = False
                pic15.Visible = False
                pic16.Visible = False
                pic17.Visible = False
                pic18.Visible = False
                pic19.Visible = False
                pic20.Visible = False
                pic21.Visible = False
                pic22.Visible = False
                pic23.Visible = False
                pic24.Visible = False
                picRP.Image = Image.FromFile("mup.gif")
            End If
            ' Unlike "up", this returns to room 0 without clearing items, labels or visited tiles.
            If txtCommand.Text = "move: left" Then
                inroom = 0
                lblGame.Text = Message0
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic0.Visible = True
                ' This image is fixed, whereas the back exit from room 2 picks its room 0 image by
                ' hasfinished.
                picRP.Image = Image.FromFile("mup.gif")
            End If
            ' Room 23's block comes next. Clearing the text stops it from acting on "move: right"
            ' and writing "cannot move right".
            If txtCommand.Text = "move: right" Then
                inroom = 23
                lblGame.Text = Message6
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic23.Visible = True
                picRP.Image = Image.FromFile("mupleft.gif")
            End If
            ' Room 15's block ran earlier in this pass, so only the placement step further down
            ' follows this move.
            If txtCommand.Text = "move: back" Then
                inroom = 15
                lblGame.Text = Message3RW
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic15.Visible = True
                picRP.Image = Image.FromFile("mdown.gif")
            End If
        End If
        ' Room 23 exits: up into room 24, the win, and left back to room 22.
        If CType(inroom, Double) = 23 Then
            If txtCommand.Text = "move: up" Then
                inroom = 24
                lblGame.Text = MessageWIN
                ' On a win, lblItems holds the win message instead of an item listing.
                ' btnContinue_Click later sets it back to "Items: None".
                lblItems.Text = "You have won!"
                txtCommand.Text = ""
                ' On the normal win btnSend stays enabled. Room 24 has no movement block, so later
                ' move commands there produce no change.
                btnContinue.Visible = True : btnContinue.BringToFront()
                pic24.Visible = True
                picRP.Image = Image.FromFile("mdown.gif")
            End If
            ' Room 22's block was tested earlier, so the death reset there cannot run on this
            ' click.
            If txtCommand.Text = "move: left" Then
                inroom = 22
                lblGame.Text = Message6LW
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic22.Visible = True
                picRP.Image = Image.FromFile("all.gif")
            End If
            If txtCommand.Text = "move: right" Then
                txtCommand.Text = "cannot move right"
            End If
            If txtCommand.Text = "move: back" Then
                txtCommand.Text = "cannot move backwards"
            End If
        End If
        If CType(inroom, Double) = 24 Then
            ' On the normal path this is the only place hasfinished is set. It runs after room
            ' 23's "move: up" in the same pass. hasfinished opens room 0's right exit to room -1
            ' and room 17's left exit to room 16.
            hasfinished = True
        End If
        End If
        ' Every direction is refused in the lettered rooms. The only ways out are a later warp,
        ' the "^win" shortcut, or btnContinue_Click resetting inroom.
        If inroom = "X1" Then
            If txtCommand.Text = "move: up" Then
                txtCommand.Text = "cannot move forward"
            End If
            If txtCommand.Text = "move: left" Then
                txtCommand.Text = "cannot move left"
            End If
            If txtCommand.Text = "move: right" Then
                txtCommand.Text = "cannot move right"
            End If
            If txtCommand.Text = "move: back" Then
                txtCommand.Text = "cannot move backward"
            End If
        End If
        If inroom = "X2" Then
            If txtCommand.Text = "move: up" Then
                txtCommand.Text = "cannot move forward"
            End If
            If txtCommand.Text = "move: left" Then
                txtCommand.Text = "cannot move left"
            End If
            If txtCommand.Text = "move: right" Then
                txtCommand.Text = "cannot move right"
            End If
            If txtCommand.Text = "move: back" Then
                txtCommand.Text = "cannot move backward"
            End If
        End If
        If inroom = "X3" Then
            If txtCommand.Text = "move: up" Then
                txtCommand.Text = "cannot move forward"
            End If
            If txtCommand.Text = "move: left" Then
                txtCommand.Text = "cannot move left"
            End If
            If txtCommand.Text = "move: right" Then
                txtCommand.Text = "cannot move right"
            End If
            If txtCommand.Text = "move: back" Then
                txtCommand.Text = "cannot move backward"
            End If
        End If
        If inroom = "X4" Then
            If txtCommand.Text = "move: up" Then
                txtCommand.Text = "cannot move forward"
            End If
            If txtCommand.Text = "move: left" Then
                txtCommand.Text = "cannot move left"
            End If
            If txtCommand.Text = "move: right" Then
                txtCommand.Text = "cannot move right"
            End If
            If txtCommand.Text = "move: back" Then
                txtCommand.Text = "cannot move backward"
            End If
        End If
        ' Placement runs after all move handling, so the marker follows the room just entered.
        ' Rooms -1, 3, 8, 9, 13 and 14 are offset 3 pixels right. Rooms 4, 6 and 23 are offset 3
        ' pixels down. Lettered rooms have no tile, so the marker does not move for them, and no
        ' item lies there to grab or drop.
        If IsNumeric(inroom) Then
        ' Worked offset: if picNeg1 were at Left 100 and Top 40, the marker would go to Left 103
        ' and Top 40. Positions are read from the tiles each time, so the marker lines up with the
        ' tiles after btnMap_Click slides them down and then calls this handler with an empty
        ' command.
        If CType(inroom, Double) = -1 Then
            picCurRoom.Left = picNeg1.Left + 3 : picCurRoom.Top = picNeg1.Top
        End If
        If CType(inroom, Double) = 0 Then
            picCurRoom.Left = pic0.Left : picCurRoom.Top = pic0.Top
        End If
        If CType(inroom, Double) = 1 Then
            picCurRoom.Left = pic1.Left : picCurRoom.Top = pic1.Top
        End If
        If CType(inroom, Double) = 2 Then
            picCurRoom.Left = pic2.Left : picCurRoom.Top = pic2.Top
        End If
        If CType(inroom, Double) = 3 Then
            picCurRoom.Left = pic3.Left + 3 : picCurRoom.Top = pic3.Top
        End If
        If CType(inroom, Double) = 4 Then
            picCurRoom.Left = pic4.Left : picCurRoom.Top = pic4.Top + 3
        End If
        If CType(inroom, Double) = 5 Then
            picCurRoom.Left = pic5.Left : picCurRoom.Top = pic5.Top
        End If
        If CType(inroom, Double) = 6 Then
            picCurRoom.Left = pic6.Left : picCurRoom.Top = pic6.Top + 3
        End If
        If CType(inroom, Double) = 7 Then
            picCurRoom.Left = pic7.Left : picCurRoom.Top = pic7.Top
        End If
        If CType(inroom, Double) = 8 Then
            picCurRoom.Left = pic8.Left + 3 : picCurRoom.Top = pic8.Top
        End If
        If CType(inroom, Double) = 9 Then
            picCurRoom.Left = pic9.Left + 3 : picCurRoom.Top = pic9.Top
        End If
        If CType(inroom, Double) = 10 Then
            picCurRoom.Left = pic10.Left : picCurRoom.Top = pic10.Top
        End If
        If CType(inroom, Double) = 11 Then
            picCurRoom.Left = pic11.Left : picCurRoom.Top = pic11.Top
        End If
        If CType(inroom, Double) = 12 Then
            picCurRoom.Left = pic12.Left : picCurRoom.Top = pic12.Top
        End If
        If CType(inroom, Double) = 13 Then
            picCurRoom.Left = pic13.Left + 3 : picCurRoom.Top = pic13.Top
        End If
        If CType(inroom, Double) = 14 Then
            picCurRoom.Left = pic14.Left + 3 : picCurRoom.Top = pic14.Top
        End If
        If CType(inroom, Double) = 15 Then
            picCurRoom.Left = pic15.Left : picCurRoom.Top = pic15.Top
        End If
        If CType(inroom, Double) = 16 Then
            picCurRoom.Left = pic16.Left : picCurRoom.Top = pic16.Top
        End If
        If CType(inroom, Double) = 17 Then
            picCurRoom.Left = pic17.Left : picCurRoom.Top = pic17.Top
        End If
        If CType(inroom, Double) = 18 Then
            picCurRoom.Left = pic18.Left : picCurRoom.Top = pic18.Top
        End If
        If CType(inroom, Double) = 19 Then
            picCurRoom.Left = pic19.Left : picCurRoom.Top = pic19.Top
        End If
        If CType(inroom, Double) = 20 Then
            picCurRoom.Left = pic20.Left : picCurRoom.Top = pic20.Top
        End If
        If CType(inroom, Double) = 21 Then
            picCurRoom.Left = pic21.Left : picCurRoom.Top = pic21.Top
        End If
        If CType(inroom, Double) = 22 Then
            picCurRoom.Left = pic22.Left : picCurRoom.Top = pic22.Top
        End If
        If CType(inroom, Double) = 23 Then
            picCurRoom.Left = pic23.Left : picCurRoom.Top = pic23.Top + 3
        End If
        ' The marker reaches room 24's tile on the normal win. The "^win" shortcut sets inroom to
        ' 24 only after this placement step, so with that shortcut the marker stays on the
        ' previous room.
        If CType(inroom, Double) = 24 Then
            picCurRoom.Left = pic24.Left : picCurRoom.Top = pic24.Top
        End If
        ' Only the six item rooms respond; elsewhere nothing happens. Grabbing a held item again
        ' just sets the same flag. lblItems goes to "None" because the item has left the room.
        ' txtCommand is not cleared here.
        If txtCommand.Text = "grab item" Then
            ' Worked pass: in room 10 with "grab item", hasRod becomes True, lblRod appears and
            ' the listing reads None. The text stays in the box, so pressing Send again only
            ' repeats this branch, and no later stage matches "grab item".
            If CType(inroom, Double) = -1 Then
                lblItems.Text = "Items: None"
                lblWarp.Visible = True
                hasWarp = True
            End If
            ' Room 4 can be reached without any item by 0 up to 2, 2 right to 3, 3 up to 7, 7
            ' right to 8 and 8 back to 4.
            If CType(inroom, Double) = 4 Then
                lblItems.Text = "Items: None"
                lblBook.Visible = True
                hasBook = True
            End If
            ' With the book, the rod is reached by 1 up to 5, 5 up to 12, 12 left to 11 and 11
            ' left to 10.
            If CType(inroom, Double) = 10 Then
                lblItems.Text = "Items: None"
                lblRod.Visible = True
                hasRod = True
            End If
            ' Picking up the map also shows btnMap; dropping it here hides btnMap again.
            If CType(inroom, Double) = 16 Then
                lblItems.Text = "Items: None"
                lblMap.Visible = True
                btnMap.Visible = True
                hasMap = True
            End If
            ' Before a win, room 17 is entered from room 18, which is reached from room 12's up
            ' exit. The sword then opens room 8's up exit.
            If CType(inroom, Double) = 17 Then
                lblItems.Text = "Items: None"
                lblSword.Visible = True
                hasSword = True
            End If
            If CType(inroom, Double) = 19 Then
                lblItems.Text = "Items: None"
                lblOrb.Visible = True
                hasOrb = True
            End If
        End If
        ' An item can be dropped only in the room it came from; anywhere else this does nothing.
        ' The room listing then shows it again, and room entry code lists it while its flag is
        ' False.
        If txtCommand.Text = "drop item" Then
            ' Worked pass: in room 10 holding the rod, "drop item" clears hasRod and lists the rod
            ' again, so room 7's up exit is blocked once more. In a room whose item is not held,
            ' this branch still lists the item and sets a flag that was already False.
            If CType(inroom, Double) = -1 Then
                lblItems.Text = "Items: Warp Crystal"
                lblWarp.Visible = False
                hasWarp = False
            End If
            If CType(inroom, Double) = 4 Then
                lblItems.Text = "Items: Book"
                lblBook.Visible = False
                hasBook = False
            End If
            If CType(inroom, Double) = 10 Then
                lblItems.Text = "Items: Rod"
                lblRod.Visible = False
                hasRod = False
            End If
            ' Hiding btnMap means the map button can be clicked only while the map is held.
            If CType(inroom, Double) = 16 Then
                lblItems.Text = "Items: Map"
                lblMap.Visible = False
                btnMap.Visible = False
                hasMap = False
            End If
            If CType(inroom, Double) = 17 Then
                lblItems.Text = "Items: Sword"
                lblSword.Visible = False
                hasSword = False
            End If
            If CType(inroom, Double) = 19 Then
                lblItems.Text = "Items: Orb"
                lblOrb.Visible = False
                hasOrb = False
            End If
        End If
        End If
        ' Opens frmMap whether or not the map item is held. hasMap only controls btnMap.
        If txtCommand.Text = "\map" Then
            ' The two map commands are outside the numbered-room check, so they also work from the
            ' lettered rooms.
            frmMap.Show()
            txtCommand.Text = ""
        End If
        ' Both map commands clear the box, so the warp and test stages below see nothing to match.
        If txtCommand.Text = "\fullmap" Then
            frmFullMap.Show()
            txtCommand.Text = ""
        End If
        ' Every warp, numbered or lettered, needs hasWarp. The lettered rooms and their pickle and
        ' banana are reachable only through here or the test commands.
        If hasWarp = True Then
            ' Worked pass: from room 5, "\-1" passes through room 5's block without a match,
            ' placement keeps the marker on pic5, and then this branch sets inroom to -1. The
            ' re-entry places the marker on picNeg1.
            If txtCommand.Text = "\-1" Then
                inroom = -1
                lblGame.Text = MessageNeg1
                If hasWarp = False Then
                    lblItems.Text = "Items: Warp Crystal"
                End If
                If hasWarp = True Then
                    lblItems.Text = "Items: None"
                End If
                txtCommand.Text = ""
                picNeg1.Visible = True
                picRP.Image = Image.FromFile("mleft.gif")
                ' Warps run after the marker-placement step, so picCurRoom still sits on the old
                ' room. This call re-enters with txtCommand already empty. No command branch
                ' matches "", so only the placement step runs and the recursion stops after one
                ' level. Every numbered warp below relies on the same pattern.
                btnSend_Click(sender, e)
            End If
            ' Warping to room 0 always shows mup.gif, even after a win, while walking back from
            ' room 2 picks the image by hasfinished.
            If txtCommand.Text = "\0" Then
                inroom = 0
                lblGame.Text = Message0
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic0.Visible = True
                picRP.Image = Image.FromFile("mup.gif")
                btnSend_Click(sender, e)
            End If
            If txtCommand.Text = "\1" Then
                inroom = 1
                lblGame.Text = Message1L
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic1.Visible = True
                picRP.Image = Image.FromFile("mupright.gif")
                btnSend_Click(sender, e)
            End If
            If txtCommand.Text = "\2" Then
                inroom = 2
                lblGame.Text = Message1
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic2.Visible = True
                picRP.Image = Image.FromFile("mleftdownright.gif")
                btnSend_Click(sender, e)
            End If
            If txtCommand.Text = "\3" Then
                inroom = 3
                lblGame.Text = Message1R
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic3.Visible = True
                picRP.Image = Image.FromFile("mupleft.gif")
                btnSend_Click(sender, e)
            End If
            ' As when entering on foot from room 8, the warp lists the book only while it is not
            ' held.
            If txtCommand.Text = "\4" Then
                inroom = 4
                lblGame.Text = Message1RI
                If hasBook = False Then
                    lblItems.Text = "Items: Book"
                End If
                If hasBook = True Then
                    lblItems.Text = "Items: None"
                End If
                txtCommand.Text = ""
                pic4.Visible = True
                picRP.Image = Image.FromFile("mup.gif")
                btnSend_Click(sender, e)
            End If
            ' Warping to room 5 skips room 1's book check and leaves haspassedblock1 False. A
            ' later walk from 1 to 5 with the book therefore still shows the one-time prefix.
            If txtCommand.Text = "\5" Then
                inroom = 5
                lblGame.Text = Message2L
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic5.Visible = True
                picRP.Image = Image.FromFile("mupdown.gif")
                btnSend_Click(sender, e)
            End If
            If txtCommand.Text = "\6" Then
                inroom = 6
                lblGame.Text = Message2
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic6.Visible = True
                picRP.Image = Image.FromFile("mup.gif")
                btnSend_Click(sender, e)
            End If
            If txtCommand.Text = "\7" Then
                inroom = 7
                lblGame.Text = Message2R
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic7.Visible = True
                picRP.Image = Image.FromFile("mupdownright.gif")
                btnSend_Click(sender, e)
            End If
            If txtCommand.Text = "\8" Then
                inroom = 8
                lblGame.Text = Message2R2
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic8.Visible = True
                picRP.Image = Image.FromFile("all.gif")
                btnSend_Click(sender, e)
            End If
            If txtCommand.Text = "\9" Then
                inroom = 9
                lblGame.Text = Message2R3
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic9.Visible = True
                picRP.Image = Image.FromFile("mleft.gif")
                btnSend_Click(sender, e)
            End If
            If txtCommand.Text = "\10" Then
                inroom = 10
                lblGame.Text = Message3LI
                If hasRod = False Then
                    lblItems.Text = "Items: Rod"
                End If
                If hasRod = True Then
                    lblItems.Text = "Items: None"
                End If
                txtCommand.Text = ""
                pic10.Visible = True
                picRP.Image = Image.FromFile("mright.gif")
                btnSend_Click(sender, e)
            End If
            If txtCommand.Text = "\11" Then
                inroom = 11
                lblGame.Text = Message3L2
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic11.Visible = True
                picRP.Image = Image.FromFile("mleftright.gif")
                btnSend_Click(sender, e)
            End If
            If txtCommand.Text = "\12" Then
                inroom = 12
                lblGame.Text = Message3L
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic12.Visible = True
                picRP.Image = Image.FromFile("all.gif")
                btnSend_Click(sender, e)
            End If
            If txtCommand.Text = "\13" Then
                inroom = 13
                lblGame.Text = Message3
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic13.Visible = True
                picRP.Image = Image.FromFile("all.gif")
                btnSend_Click(sender, e)
            End If
            ' The warp to room 14 skips the rod check on room 7's up exit and does not set
            ' haspassedblock2.
            If txtCommand.Text = "\14" Then
                inroom = 14
                lblGame.Text = Message3R
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic14.Visible = True
                picRP.Image = Image.FromFile("mleftdown.gif")
                btnSend_Click(sender, e)
            End If
            ' The warp to room 15 skips the sword check at room 8, and haspassedblock4 keeps its
            ' value.
            If txtCommand.Text = "\15" Then
                inroom = 15
                lblGame.Text = Message3RW
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic15.Visible = True
                picRP.Image = Image.FromFile("mdown.gif")
                btnSend_Click(sender, e)
            End If
            ' Warps are checked in a fixed order, but each clears txtCommand before the next test,
            ' so at most one warp matches per click.
            If txtCommand.Text = "\19" Then
                inroom = 19
                lblGame.Text = Message4I
                If hasOrb = False Then
                    lblItems.Text = "Items: Orb"
                End If
                If hasOrb = True Then
                    lblItems.Text = "Items: None"
                End If
                txtCommand.Text = ""
                pic19.Visible = True
                picRP.Image = Image.FromFile("mdown.gif")
                btnSend_Click(sender, e)
            End If
            If txtCommand.Text = "\18" Then
                inroom = 18
                lblGame.Text = Message4L
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic18.Visible = True
                picRP.Image = Image.FromFile("mupleftdown.gif")
                btnSend_Click(sender, e)
            End If
            If txtCommand.Text = "\17" Then
                inroom = 17
                lblGame.Text = Message4LI
                If hasSword = False Then
                    lblItems.Text = "Items: Sword"
                End If
                If hasSword = True Then
                    lblItems.Text = "Items: None"
                End If
                txtCommand.Text = ""
                pic17.Visible = True
                ' The warp always shows this image, whereas walking in from room 18 or 20 picks
                ' the image by hasfinished.
                picRP.Image = Image.FromFile("mupright.gif")
                btnSend_Click(sender, e)
            End If
            ' Warping to room 16 reaches the map before a win, which walking in from room 17
            ' allows only once hasfinished is True.
            If txtCommand.Text = "\16" Then
                inroom = 16
                lblGame.Text = Message4LMap
                If hasMap = False Then
                    lblItems.Text = "Items: Map"
                End If
                If hasMap = True Then
                    lblItems.Text = "Items: None"
                End If
                txtCommand.Text = ""
                pic16.Visible = True
                picRP.Image = Image.FromFile("mright.gif")
                btnSend_Click(sender, e)
            End If
            If txtCommand.Text = "\21" Then
                inroom = 21
                lblGame.Text = Message5L
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic21.Visible = True
                picRP.Image = Image.FromFile("mdown.gif")
                btnSend_Click(sender, e)
            End If
            If txtCommand.Text = "\20" Then
                inroom = 20
                lblGame.Text = Message5L2
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic20.Visible = True
                picRP.Image = Image.FromFile("mdown.gif")
                btnSend_Click(sender, e)
            End If
            ' After this warp, "move: up" wins the normal way, because room 23's block checks no
            ' item or flag.
            If txtCommand.Text = "\23" Then
                inroom = 23
                lblGame.Text = Message6
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic23.Visible = True
                picRP.Image = Image.FromFile("mupleft.gif")
                btnSend_Click(sender, e)
            End If
            ' Warping to room 22 leaves the player one "move: up" away from the death reset.
            If txtCommand.Text = "\22" Then
                inroom = 22
                lblGame.Text = Message6LW
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                pic22.Visible = True
                picRP.Image = Image.FromFile("all.gif")
                btnSend_Click(sender, e)
            End If
            If txtCommand.Text = "\x1" Then
                ' The lettered warps neither re-enter the handler nor show a tile, so picCurRoom
                ' stays where it was for the previous room.
                inroom = "X1"
                lblGame.Text = MessageX1
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                ' The pickle and banana have no grab or drop branch. Only the death reset in room
                ' 22 and btnContinue_Click clear them.
                hasPickle = True
                lblPickle.Visible = True
            End If
            If txtCommand.Text = "\x2" Then
                inroom = "X2"
                lblGame.Text = MessageX2
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
                hasBanana = True
                lblBanana.Visible = True
            End If
            ' Rooms X3 and X4 give no item; X1 and X2 each set their item flag as soon as they are
            ' entered.
            If txtCommand.Text = "\x3" Then
                inroom = "X3"
                lblGame.Text = MessageX3
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
            End If
            If txtCommand.Text = "\x4" Then
                inroom = "X4"
                lblGame.Text = MessageX4
                lblItems.Text = "Items: None"
                txtCommand.Text = ""
            End If
        End If
        ' Not gated by hasWarp, so this works from any room at any time.
        If txtCommand.Text = "^win" Then
            ' The shortcut sets inroom directly, so room 23 need not be reached, and the held
            ' items stay as they are.
            inroom = 24
            lblGame.Text = MessageWIN
            lblItems.Text = "You have won!"
            txtCommand.Text = ""
            btnContinue.Visible = True : btnContinue.BringToFront()
            ' Unlike the room 23 path, this shortcut also disables btnSend, so no further command
            ' is handled. inroom changes to 24 only after the room 24 check has already run in
            ' this pass, so hasfinished must be set here directly.
            btnSend.Enabled = False
            hasfinished = True
            pic24.Visible = True
            picRP.Image = Image.FromFile("mdown.gif")
        End If
        ' The test commands set held flags regardless of room and leave lblItems unchanged. A room
        ' may still list an item that is now held until the player re-enters it.
        If txtCommand.Text = ".book" Then
            lblBook.Visible = True
            hasBook = True
            txtCommand.Text = ""
        End If
        If txtCommand.Text = ".rod" Then
            lblRod.Visible = True
            hasRod = True
            txtCommand.Text = ""
        End If
        If txtCommand.Text = ".orb" Then
            lblOrb.Visible = True
            hasOrb = True
            txtCommand.Text = ""
        End If
        If txtCommand.Text = ".sword" Then
            lblSword.Visible = True
            hasSword = True
            txtCommand.Text = ""
        End If
        ' Like picking up the map in room 16, this also shows btnMap.
        If txtCommand.Text = ".map" Then
            lblMap.Visible = True
            hasMap = True
            btnMap.Visible = True
            txtCommand.Text = ""
        End If
        ' The warp stage has already run in this pass, so ".warp" makes warps work from the next
        ' click on, not on this one.
        If txtCommand.Text = ".warp" Then
            lblWarp.Visible = True
            hasWarp = True
            txtCommand.Text = ""
        End If
        ' Besides the six regular items, this also grants the pickle and banana, which otherwise
        ' come only from warps "\x1" and "\x2".
        If txtCommand.Text = ".allitems" Then
            hasBook = True
            lblBook.Visible = True
            hasRod = True
            lblRod.Visible = True
            hasOrb = True
            lblOrb.Visible = True
            hasSword = True
            lblSword.Visible = True
            hasMap = True
            lblMap.Visible = True
            hasWarp = True
            lblWarp.Visible = True
            hasPickle = True
            lblPickle.Visible = True
            hasBanana = True
            lblBanana.Visible = True
            btnMap.Visible = True
            txtCommand.Text = ""
        End If
    End Sub
End Class
End Namespace
