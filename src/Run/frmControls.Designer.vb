Namespace Run
Partial Class frmControls
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblControls As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnClose = New System.Windows.Forms.Button
        Me.lblControls = New System.Windows.Forms.Label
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
        'lblControls
        '
        Me.lblControls.Location = New System.Drawing.Point(16, 32)
        Me.lblControls.Name = "lblControls"
        Me.lblControls.Size = New System.Drawing.Size(480, 272)
        Me.lblControls.Text = "Type a command in the box at the bottom of the game and press Enter or Send. The arrow buttons Up, Left, Right and Back fill in a move for you; press Send to make it. Click an item you hold to select it, then Info to read about it. Map shows the rooms you have visited once you hold the map. Save and Load keep your progress, Help lists the commands, Exit goes back to the menu and >>> moves the game aside until you press <<<."
        '
        'frmControls
        '
        Me.BackColor = System.Drawing.Color.Black
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(512, 320)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblControls)
        Me.Font = New System.Drawing.Font("Copperplate Gothic Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(256, 768)
        Me.Name = "frmControls"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Controls"
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
