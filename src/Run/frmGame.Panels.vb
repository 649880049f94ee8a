' Event handlers for the game form slide parts of the window or its panels by moving controls a
' fixed number of pixels per pass until a target position is reached, then update visibility and
' buttons. btnMinimize and btnShow form a pair: each docks or restores the window and shows the
' other button. The map, info and map-info panels collapse in staged loops, then are hidden, and
' the button that opens them is re-enabled. The form also sets btnSend as the form's AcceptButton
' whenever the command text changes, and keeps picExtraPath's visibility tied to pic7's.
Namespace Run
Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Slides the window right in 8-pixel steps until only a 248-pixel strip stays on the primary
    ''' screen. The last step stops at that point, so the loop ends from any start. For example, on
    ''' a 1024-wide screen, Left goes from 0 to 776 in 97 steps.
    ''' </summary>
    Private Sub btnMinimize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMinimize.Click
        Do
            Me.Left = Math.Min(Me.Left + 8, Screen.PrimaryScreen.Bounds.Right - 248)
        Loop Until Me.Left = (Screen.PrimaryScreen.Bounds.Right - 248)
        ' Swapping the buttons keeps one of the pair on screen. TopMost keeps the docked strip
        ' above other windows. btnShow_Click reverses all three settings.
        btnMinimize.Visible = False
        With btnShow
            .Visible = True : .BringToFront()
        End With
        Me.TopMost = True
    End Sub

    ''' <summary>
    ''' Slides the window back to the primary screen's left edge, 8 pixels at a time. The last step
    ''' stops at that edge, so the loop ends from wherever the window was left.
    ''' </summary>
    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        Do
            Me.Left = Math.Max(Me.Left - 8, Screen.PrimaryScreen.Bounds.Left)
        Loop Until Me.Left = Screen.PrimaryScreen.Bounds.Left
        btnShow.Visible = False
        With btnMinimize
            .Visible = True : .BringToFront()
        End With
        ' Clearing TopMost undoes what btnMinimize_Click set, so the restored window stacks
        ' normally again.
        Me.TopMost = False
    End Sub

    ''' <summary>
    ''' Collapses the map in three stages, each moving its controls down 16 pixels per pass. The top
    ''' edge and picC1/picC2 move first, then the sides and this button, then picMap itself. Each Do
    ''' body runs at least once and stops only on an exact match. So each tracked control must start
    ''' a multiple of 16 above its target. For example, if picMapTop starts at 120, it reaches 216
    ''' after 6 passes.
    ''' </summary>
    Private Sub btnHideMap_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHideMap.Click
        Do
            With picMapTop : .Top += 16 : End With
            With picC1 : .Top += 16 : End With
            With picC2 : .Top += 16 : End With
        Loop Until picMapTop.Top = 216
        Do
            With picMapL : .Top += 16 : End With
            With picMapR : .Top += 16 : End With
            With btnHideMap : .Top += 16 : End With
        Loop Until picMapL.Top = 224
        Do : With picMap : .Top += 16 : End With : Loop Until picMap.Top = 240
        ' picC3 is hidden here although no loop moves it. btnMap is re-enabled so the map can be
        ' opened again.
        picMap.Visible = False : picMapTop.Visible = False : picMapL.Visible = False : picMapR.Visible = False
        picC1.Visible = False : picC2.Visible = False : picC3.Visible = False : btnHideMap.Visible = False
        btnMap.Enabled = True
    End Sub

    ''' <summary>
    ''' Collapses the info panel the same way in three stages: corners and top, then sides and this
    ''' button, then the title and text labels.
    ''' </summary>
    Private Sub btnHideInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHideInfo.Click
        Do
            With picInfoCornerL : .Top += 16 : End With
            With picInfoCornerR : .Top += 16 : End With
            With picInfoTop : .Top += 16 : End With
        Loop Until picInfoTop.Top = 224
        Do
            With picInfoSideL : .Top += 16 : End With
            With picInfoSideR : .Top += 16 : End With
            ' This stage is timed by btnHideInfo rather than the side pieces, which move by the
            ' same steps, so the button's start must lie a multiple of 16 above 232.
            With btnHideInfo : .Top += 16 : End With
        Loop Until btnHideInfo.Top = 232
        Do
            With lblInfoTitle : .Top += 16 : End With
            With lblInfo : .Top += 16 : End With
        Loop Until lblInfo.Top = 280
        lblInfo.Visible = False : lblInfoTitle.Visible = False : btnHideInfo.Visible = False : picInfoTop.Visible = False
        picInfoSideL.Visible = False : picInfoSideR.Visible = False : picInfoCornerR.Visible = False
        picInfoCornerL.Visible = False
        ' picC4 is hidden without being moved. btnInfo is re-enabled so the panel can be reopened.
        picC4.Visible = False : btnInfo.Enabled = True
    End Sub

    ''' <summary>
    ''' Each edit makes btnSend the AcceptButton, so pressing Enter on the form clicks btnSend.
    ''' Nothing here resets it.
    ''' </summary>
    Private Sub txtCommand_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCommand.TextChanged
        AcceptButton = btnSend
    End Sub

    ''' <summary>
    ''' Keeps picExtraPath's visibility equal to pic7's.
    ''' </summary>
    Private Sub pic7_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic7.VisibleChanged
        If pic7.Visible = True Then
            picExtraPath.Visible = True
        ElseIf pic7.Visible = False Then
            picExtraPath.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Moves every frame piece, background and room marker (picNeg1 through pic24) up 16 pixels per
    ''' pass together, which keeps their layout relative to each other. The loop is timed only by
    ''' picPMapBottom reaching exactly 536.
    ''' </summary>
    Private Sub btnHideMapInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHideMapInfo.Click
        Do
            With picPMapL : .Top -= 16 : End With
            With picPMapR : .Top -= 16 : End With
            With picPMapBottom : .Top -= 16 : End With
            With picPMapCL : .Top -= 16 : End With
            With picPMapCR : .Top -= 16 : End With
            With picMapBack : .Top -= 16 : End With
            With picMapSep : .Top -= 16 : End With
            With picRoomBack : .Top -= 16 : End With
            With btnHideMapInfo : .Top -= 16 : End With
            With picRP : .Top -= 16 : End With
            With picNeg1 : .Top -= 16 : End With
            With pic0 : .Top -= 16 : End With
            With pic1 : .Top -= 16 : End With
            With pic2 : .Top -= 16 : End With
            With pic3 : .Top -= 16 : End With
            With pic4 : .Top -= 16 : End With
            With pic5 : .Top -= 16 : End With
            With pic6 : .Top -= 16 : End With
            With pic7 : .Top -= 16 : End With
            With pic8 : .Top -= 16 : End With
            With pic9 : .Top -= 16 : End With
            With pic10 : .Top -= 16 : End With
            With pic11 : .Top -= 16 : End With
            With pic12 : .Top -= 16 : End With
            With pic13 : .Top -= 16 : End With
            With pic14 : .Top -= 16 : End With
            With pic15 : .Top -= 16 : End With
            With pic16 : .Top -= 16 : End With
            With pic17 : .Top -= 16 : End With
            With pic18 : .Top -= 16 : End With
            With pic19 : .Top -= 16 : End With
            With pic20 : .Top -= 16 : End With
            With pic21 : .Top -= 16 : End With
            With pic22 : .Top -= 16 : End With
            With pic23 : .Top -= 16 : End With
            With pic24 : .Top -= 16 : End With
        Loop Until picPMapBottom.Top = 536
        ' Only the frame and background pieces, picRP, picCurRoom and this button are hidden.
        ' btnMap is re-enabled as in btnHideMap_Click.
        picPMapL.Visible = False : picPMapR.Visible = False : picPMapBottom.Visible = False : picPMapCL.Visible = False
        picPMapCR.Visible = False : picMapBack.Visible = False : picMapSep.Visible = False : picRoomBack.Visible = False
        picRP.Visible = False : picCurRoom.Visible = False : btnHideMapInfo.Visible = False : btnMap.Enabled = True
    End Sub

End Class
End Namespace
