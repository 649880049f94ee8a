Namespace Run
Partial Class frmLock
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents txtPass As System.Windows.Forms.TextBox
    Friend WithEvents grpPass As System.Windows.Forms.GroupBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents grpPass2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnOK2 As System.Windows.Forms.Button
    Friend WithEvents txtPass2 As System.Windows.Forms.TextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpPass = New System.Windows.Forms.GroupBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.txtPass = New System.Windows.Forms.TextBox
        Me.grpPass2 = New System.Windows.Forms.GroupBox
        Me.btnOK2 = New System.Windows.Forms.Button
        Me.txtPass2 = New System.Windows.Forms.TextBox
        Me.grpPass.SuspendLayout()
        Me.grpPass2.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpPass
        '
        Me.grpPass.BackColor = System.Drawing.Color.Black
        Me.grpPass.Controls.Add(Me.btnOK)
        Me.grpPass.Controls.Add(Me.txtPass)
        Me.grpPass.Font = New System.Drawing.Font("Copperplate Gothic Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPass.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.grpPass.Location = New System.Drawing.Point(8, 8)
        Me.grpPass.Name = "grpPass"
        Me.grpPass.Size = New System.Drawing.Size(160, 56)
        Me.grpPass.TabIndex = 46
        Me.grpPass.TabStop = False
        Me.grpPass.Text = "Create Password"
        '
        'btnOK
        '
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK.Font = New System.Drawing.Font("Copperplate Gothic Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnOK.Location = New System.Drawing.Point(112, 24)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(36, 20)
        Me.btnOK.TabIndex = 48
        Me.btnOK.Text = "ok"
        '
        'txtPass
        '
        Me.txtPass.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.txtPass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPass.Location = New System.Drawing.Point(16, 24)
        Me.txtPass.Name = "txtPass"
        Me.txtPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtPass.Size = New System.Drawing.Size(96, 20)
        Me.txtPass.TabIndex = 44
        Me.txtPass.Text = ""
        '
        'grpPass2
        '
        Me.grpPass2.BackColor = System.Drawing.Color.Black
        Me.grpPass2.Controls.Add(Me.btnOK2)
        Me.grpPass2.Controls.Add(Me.txtPass2)
        Me.grpPass2.Font = New System.Drawing.Font("Copperplate Gothic Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPass2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.grpPass2.Location = New System.Drawing.Point(8, 8)
        Me.grpPass2.Name = "grpPass2"
        Me.grpPass2.Size = New System.Drawing.Size(160, 56)
        Me.grpPass2.TabIndex = 47
        Me.grpPass2.TabStop = False
        Me.grpPass2.Text = "Password"
        Me.grpPass2.Visible = False
        '
        'btnOK2
        '
        Me.btnOK2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK2.Font = New System.Drawing.Font("Copperplate Gothic Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnOK2.Location = New System.Drawing.Point(112, 24)
        Me.btnOK2.Name = "btnOK2"
        Me.btnOK2.Size = New System.Drawing.Size(36, 20)
        Me.btnOK2.TabIndex = 48
        Me.btnOK2.Text = "ok"
        '
        'txtPass2
        '
        Me.txtPass2.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.txtPass2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPass2.Location = New System.Drawing.Point(16, 24)
        Me.txtPass2.Name = "txtPass2"
        Me.txtPass2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtPass2.Size = New System.Drawing.Size(96, 20)
        Me.txtPass2.TabIndex = 44
        Me.txtPass2.Text = ""
        '
        'frmLock
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(256, 232)
        Me.Controls.Add(Me.grpPass)
        Me.Controls.Add(Me.grpPass2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmLock"
        Me.Opacity = 0.8
        Me.ShowInTaskbar = False
        Me.Text = "frmLock"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.grpPass.ResumeLayout(False)
        Me.grpPass2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
