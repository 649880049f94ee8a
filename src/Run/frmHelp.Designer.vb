Namespace Run
Partial Class frmHelp
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblHelp As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnClose = New System.Windows.Forms.Button
        Me.lblHelp = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Location = New System.Drawing.Point(480, 8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(24, 24)
        Me.btnClose.Text = "x"
        '
        'lblHelp
        '
        Me.lblHelp.Location = New System.Drawing.Point(16, 32)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(480, 272)
        Me.lblHelp.Text = "Commands:" & vbCrLf & "move: up / move: left / move: right / move: back - walk through a door" & vbCrLf & "grab item - take the item in this room" & vbCrLf & "drop item - put it back in the room it came from" & vbCrLf & "\map - show the map" & vbCrLf & "\fullmap - show the full map" & vbCrLf & "\ and a room number (with the warp crystal) - warp to that room"
        '
        'frmHelp
        '
        Me.BackColor = System.Drawing.Color.Black
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(512, 320)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblHelp)
        Me.Font = New System.Drawing.Font("Copperplate Gothic Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmHelp"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Help"
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
