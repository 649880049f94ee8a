Namespace Run
Partial Class frmStory
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblStory As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnClose = New System.Windows.Forms.Button
        Me.lblStory = New System.Windows.Forms.Label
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
        'lblStory
        '
        Me.lblStory.Location = New System.Drawing.Point(16, 32)
        Me.lblStory.Name = "lblStory"
        Me.lblStory.Size = New System.Drawing.Size(480, 272)
        Me.lblStory.Text = "Deep in the hills stands Yeknom's Castle, long since left to ruin. Somewhere inside lies a room filled with all of the treasure a person could think of, and in it the golden triangle. Giant brains, dark abysses, small holes and monsters guard the way, and only the right item gets you past each of them: a book, a rod, an orb and a sword are hidden in the castle. Find them, find the great golden door, and get out with the triangle before the castle falls."
        '
        'frmStory
        '
        Me.BackColor = System.Drawing.Color.Black
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(512, 320)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblStory)
        Me.Font = New System.Drawing.Font("Copperplate Gothic Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmStory"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Story Line"
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
