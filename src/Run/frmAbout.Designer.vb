Namespace Run
Partial Class frmAbout
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents picTopBorder As System.Windows.Forms.PictureBox
    Friend WithEvents picBottomBorder As System.Windows.Forms.PictureBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblCredit As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnClose = New System.Windows.Forms.Button
        Me.picTopBorder = New System.Windows.Forms.PictureBox
        Me.picBottomBorder = New System.Windows.Forms.PictureBox
        Me.lblName = New System.Windows.Forms.Label
        Me.lblCredit = New System.Windows.Forms.Label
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
        'picTopBorder
        '
        Me.picTopBorder.Location = New System.Drawing.Point(0, 0)
        Me.picTopBorder.Name = "picTopBorder"
        Me.picTopBorder.Size = New System.Drawing.Size(512, 8)
        Me.picTopBorder.BackColor = System.Drawing.Color.Gainsboro
        '
        'picBottomBorder
        '
        Me.picBottomBorder.Location = New System.Drawing.Point(0, 248)
        Me.picBottomBorder.Name = "picBottomBorder"
        Me.picBottomBorder.Size = New System.Drawing.Size(512, 8)
        Me.picBottomBorder.BackColor = System.Drawing.Color.Gainsboro
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(16, 64)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(480, 48)
        Me.lblName.Font = New System.Drawing.Font("Copperplate Gothic Bold", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Text = "Run!"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCredit
        '
        Me.lblCredit.Location = New System.Drawing.Point(16, 144)
        Me.lblCredit.Name = "lblCredit"
        Me.lblCredit.Size = New System.Drawing.Size(480, 16)
        Me.lblCredit.Text = "Design and creation by Alex Marlowe 2006"
        Me.lblCredit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmAbout
        '
        Me.BackColor = System.Drawing.Color.Black
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(512, 256)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.picTopBorder)
        Me.Controls.Add(Me.picBottomBorder)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblCredit)
        Me.Font = New System.Drawing.Font("Copperplate Gothic Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(256, -256)
        Me.Name = "frmAbout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "About Run!"
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
