Namespace Run
Partial Class frmMap
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents picMap As System.Windows.Forms.PictureBox

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnClose = New System.Windows.Forms.Button
        Me.picMap = New System.Windows.Forms.PictureBox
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
        'picMap
        '
        Me.picMap.Location = New System.Drawing.Point(16, 32)
        Me.picMap.Name = "picMap"
        Me.picMap.Size = New System.Drawing.Size(480, 368)
        Me.picMap.BackColor = System.Drawing.Color.DimGray
        '
        'frmMap
        '
        Me.BackColor = System.Drawing.Color.Black
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(512, 416)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.picMap)
        Me.Font = New System.Drawing.Font("Copperplate Gothic Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmMap"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Map"
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
