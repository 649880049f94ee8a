Namespace Run
Partial Class frmMenu
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnMap As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnBegin As System.Windows.Forms.Button
    Friend WithEvents btnControls As System.Windows.Forms.Button
    Friend WithEvents btnLeave As System.Windows.Forms.Button
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents btnStory As System.Windows.Forms.Button
    Friend WithEvents btnSeeMap As System.Windows.Forms.Button
    Friend WithEvents btnSeeFullMap As System.Windows.Forms.Button
    Friend WithEvents btnLock As System.Windows.Forms.Button
    Friend WithEvents btnUnlock As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnAbout As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents picTopBorder As System.Windows.Forms.PictureBox
    Friend WithEvents picBottomBorder As System.Windows.Forms.PictureBox
    Friend WithEvents btnMinimize As System.Windows.Forms.Button
    Friend WithEvents btnShow As System.Windows.Forms.Button
    Friend WithEvents picTopCorner As System.Windows.Forms.PictureBox
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuShow As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents txtSetPass As System.Windows.Forms.TextBox
    Friend WithEvents txtGivePass As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMenu))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.picTopCorner = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnMap = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnBegin = New System.Windows.Forms.Button
        Me.btnControls = New System.Windows.Forms.Button
        Me.btnLeave = New System.Windows.Forms.Button
        Me.picTopBorder = New System.Windows.Forms.PictureBox
        Me.picBottomBorder = New System.Windows.Forms.PictureBox
        Me.PictureBox11 = New System.Windows.Forms.PictureBox
        Me.PictureBox12 = New System.Windows.Forms.PictureBox
        Me.btnStory = New System.Windows.Forms.Button
        Me.btnSeeMap = New System.Windows.Forms.Button
        Me.btnSeeFullMap = New System.Windows.Forms.Button
        Me.btnLock = New System.Windows.Forms.Button
        Me.btnUnlock = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnAbout = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnMinimize = New System.Windows.Forms.Button
        Me.btnShow = New System.Windows.Forms.Button
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.mnuShow = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.mnuExit = New System.Windows.Forms.MenuItem
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.txtSetPass = New System.Windows.Forms.TextBox
        Me.txtGivePass = New System.Windows.Forms.TextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(256, 252)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(512, 8)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(256, 564)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(512, 8)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(248, 260)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(8, 304)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 2
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(768, 260)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(8, 304)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 3
        Me.PictureBox4.TabStop = False
        '
        'picTopCorner
        '
        Me.picTopCorner.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTopCorner.Image = CType(resources.GetObject("picTopCorner.Image"), System.Drawing.Image)
        Me.picTopCorner.Location = New System.Drawing.Point(248, 252)
        Me.picTopCorner.Name = "picTopCorner"
        Me.picTopCorner.Size = New System.Drawing.Size(8, 8)
        Me.picTopCorner.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTopCorner.TabIndex = 4
        Me.picTopCorner.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(768, 252)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(8, 8)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 5
        Me.PictureBox6.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(768, 564)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(8, 8)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 6
        Me.PictureBox7.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(248, 564)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(8, 8)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 7
        Me.PictureBox8.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.Font = New System.Drawing.Font("Copperplate Gothic Bold", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Location = New System.Drawing.Point(452, 284)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 32)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Run!"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnMap
        '
        Me.btnMap.Location = New System.Drawing.Point(760, 556)
        Me.btnMap.Name = "btnMap"
        Me.btnMap.Size = New System.Drawing.Size(8, 8)
        Me.btnMap.TabIndex = 14
        Me.btnMap.Text = "&M"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.Font = New System.Drawing.Font("Copperplate Gothic Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Location = New System.Drawing.Point(268, 328)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(488, 64)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Welcome! This game is a text ""adventure"" in which you have to concentrate, rememb" & _
            "er, and stratigize to win. There are unlockables for you to find on your way. So" & _
            " play the game again once you have finished and you may find things you missed t" & _
            "he first time around..."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Black
        Me.Label3.Font = New System.Drawing.Font("Copperplate Gothic Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Location = New System.Drawing.Point(268, 392)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(488, 16)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Enjoy!"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBegin
        '
        Me.btnBegin.BackColor = System.Drawing.Color.Black
        Me.btnBegin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBegin.Font = New System.Drawing.Font("Copperplate Gothic Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBegin.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnBegin.Location = New System.Drawing.Point(304, 432)
        Me.btnBegin.Name = "btnBegin"
        Me.btnBegin.Size = New System.Drawing.Size(192, 24)
        Me.btnBegin.TabIndex = 1
        Me.btnBegin.Text = "- - Begin Game - -"
        '
        'btnControls
        '
        Me.btnControls.BackColor = System.Drawing.Color.Black
        Me.btnControls.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnControls.Font = New System.Drawing.Font("Copperplate Gothic Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnControls.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnControls.Location = New System.Drawing.Point(304, 464)
        Me.btnControls.Name = "btnControls"
        Me.btnControls.Size = New System.Drawing.Size(192, 24)
        Me.btnControls.TabIndex = 2
        Me.btnControls.Text = "- - Controls - -"
        '
        'btnLeave
        '
        Me.btnLeave.BackColor = System.Drawing.Color.Black
        Me.btnLeave.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnLeave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLeave.Font = New System.Drawing.Font("Copperplate Gothic Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLeave.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnLeave.Location = New System.Drawing.Point(528, 496)
        Me.btnLeave.Name = "btnLeave"
        Me.btnLeave.Size = New System.Drawing.Size(192, 24)
        Me.btnLeave.TabIndex = 6
        Me.btnLeave.Text = "- - Leave - -"
        '
        'picTopBorder
        '
        Me.picTopBorder.BackColor = System.Drawing.Color.Gainsboro
        Me.picTopBorder.Image = CType(resources.GetObject("picTopBorder.Image"), System.Drawing.Image)
        Me.picTopBorder.Location = New System.Drawing.Point(256, 260)
        Me.picTopBorder.Name = "picTopBorder"
        Me.picTopBorder.Size = New System.Drawing.Size(760, 8)
        Me.picTopBorder.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTopBorder.TabIndex = 20
        Me.picTopBorder.TabStop = False
        '
        'picBottomBorder
        '
        Me.picBottomBorder.BackColor = System.Drawing.Color.Gainsboro
        Me.picBottomBorder.Image = CType(resources.GetObject("picBottomBorder.Image"), System.Drawing.Image)
        Me.picBottomBorder.Location = New System.Drawing.Point(256, 556)
        Me.picBottomBorder.Name = "picBottomBorder"
        Me.picBottomBorder.Size = New System.Drawing.Size(752, 8)
        Me.picBottomBorder.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBottomBorder.TabIndex = 21
        Me.picBottomBorder.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.BackColor = System.Drawing.Color.Gainsboro
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(256, 268)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(8, 296)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox11.TabIndex = 22
        Me.PictureBox11.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(760, 260)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(8, 296)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox12.TabIndex = 23
        Me.PictureBox12.TabStop = False
        '
        'btnStory
        '
        Me.btnStory.BackColor = System.Drawing.Color.Black
        Me.btnStory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStory.Font = New System.Drawing.Font("Copperplate Gothic Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStory.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnStory.Location = New System.Drawing.Point(304, 496)
        Me.btnStory.Name = "btnStory"
        Me.btnStory.Size = New System.Drawing.Size(192, 24)
        Me.btnStory.TabIndex = 3
        Me.btnStory.Text = "- - Story Line - -"
        '
        'btnSeeMap
        '
        Me.btnSeeMap.BackColor = System.Drawing.Color.Black
        Me.btnSeeMap.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSeeMap.Font = New System.Drawing.Font("Copperplate Gothic Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSeeMap.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnSeeMap.Location = New System.Drawing.Point(672, 268)
        Me.btnSeeMap.Name = "btnSeeMap"
        Me.btnSeeMap.Size = New System.Drawing.Size(88, 24)
        Me.btnSeeMap.TabIndex = 7
        Me.btnSeeMap.Text = "- - See Map - -"
        Me.btnSeeMap.Visible = False
        '
        'btnSeeFullMap
        '
        Me.btnSeeFullMap.BackColor = System.Drawing.Color.Black
        Me.btnSeeFullMap.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSeeFullMap.Font = New System.Drawing.Font("Copperplate Gothic Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSeeFullMap.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnSeeFullMap.Location = New System.Drawing.Point(672, 268)
        Me.btnSeeFullMap.Name = "btnSeeFullMap"
        Me.btnSeeFullMap.Size = New System.Drawing.Size(88, 24)
        Me.btnSeeFullMap.TabIndex = 39
        Me.btnSeeFullMap.Text = "- - See Map - -"
        Me.btnSeeFullMap.Visible = False
        '
        'btnLock
        '
        Me.btnLock.BackColor = System.Drawing.Color.Black
        Me.btnLock.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnLock.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLock.Font = New System.Drawing.Font("Copperplate Gothic Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLock.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnLock.Location = New System.Drawing.Point(528, 432)
        Me.btnLock.Name = "btnLock"
        Me.btnLock.Size = New System.Drawing.Size(192, 24)
        Me.btnLock.TabIndex = 4
        Me.btnLock.Text = "- - Lock Game - -"
        '
        'btnUnlock
        '
        Me.btnUnlock.BackColor = System.Drawing.Color.Black
        Me.btnUnlock.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUnlock.Font = New System.Drawing.Font("Copperplate Gothic Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnlock.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnUnlock.Location = New System.Drawing.Point(528, 432)
        Me.btnUnlock.Name = "btnUnlock"
        Me.btnUnlock.Size = New System.Drawing.Size(192, 24)
        Me.btnUnlock.TabIndex = 42
        Me.btnUnlock.Text = "- - Unlock Game - -"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Black
        Me.Label6.Font = New System.Drawing.Font("Copperplate Gothic Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.Location = New System.Drawing.Point(304, 536)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(416, 16)
        Me.Label6.TabIndex = 47
        Me.Label6.Text = "Design and creation by Alex Marlowe 2006"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnAbout
        '
        Me.btnAbout.BackColor = System.Drawing.Color.Black
        Me.btnAbout.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAbout.Font = New System.Drawing.Font("Copperplate Gothic Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbout.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnAbout.Location = New System.Drawing.Point(528, 464)
        Me.btnAbout.Name = "btnAbout"
        Me.btnAbout.Size = New System.Drawing.Size(192, 24)
        Me.btnAbout.TabIndex = 48
        Me.btnAbout.Text = "- - About Run!- -"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(264, 264)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(512, 296)
        Me.Label7.TabIndex = 49
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.Transparent
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExit.ForeColor = System.Drawing.Color.Gainsboro
        Me.btnExit.Location = New System.Drawing.Point(272, 272)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(8, 8)
        Me.btnExit.TabIndex = 50
        Me.btnExit.Text = "&x"
        '
        'btnMinimize
        '
        Me.btnMinimize.BackColor = System.Drawing.Color.Black
        Me.btnMinimize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMinimize.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMinimize.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnMinimize.Location = New System.Drawing.Point(233, 252)
        Me.btnMinimize.Name = "btnMinimize"
        Me.btnMinimize.Size = New System.Drawing.Size(15, 320)
        Me.btnMinimize.TabIndex = 51
        Me.btnMinimize.Text = ">>>"
        '
        'btnShow
        '
        Me.btnShow.BackColor = System.Drawing.Color.Black
        Me.btnShow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShow.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShow.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnShow.Location = New System.Drawing.Point(232, 252)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(15, 320)
        Me.btnShow.TabIndex = 52
        Me.btnShow.Text = "<<<"
        Me.btnShow.Visible = False
        '
        'Timer
        '
        Me.Timer.Interval = 1000
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenu = Me.ContextMenu1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Run!"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuShow, Me.MenuItem2, Me.mnuExit})
        '
        'mnuShow
        '
        Me.mnuShow.Index = 0
        Me.mnuShow.Text = "Show Game"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "-"
        '
        'mnuExit
        '
        Me.mnuExit.Index = 2
        Me.mnuExit.Text = "Exit Game"
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        '
        'txtSetPass
        '
        Me.txtSetPass.AutoSize = False
        Me.txtSetPass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSetPass.Location = New System.Drawing.Point(560, 438)
        Me.txtSetPass.Name = "txtSetPass"
        Me.txtSetPass.Size = New System.Drawing.Size(128, 14)
        Me.txtSetPass.TabIndex = 53
        Me.txtSetPass.Text = ""
        Me.txtSetPass.Visible = False
        '
        'txtGivePass
        '
        Me.txtGivePass.AutoSize = False
        Me.txtGivePass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGivePass.Location = New System.Drawing.Point(560, 437)
        Me.txtGivePass.Name = "txtGivePass"
        Me.txtGivePass.Size = New System.Drawing.Size(128, 14)
        Me.txtGivePass.TabIndex = 54
        Me.txtGivePass.Text = ""
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.Black
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK.Font = New System.Drawing.Font("Copperplate Gothic Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.Black
        Me.btnOK.Location = New System.Drawing.Point(264, 272)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(1, 1)
        Me.btnOK.TabIndex = 55
        '
        'frmMenu
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnMinimize)
        Me.Controls.Add(Me.btnAbout)
        Me.Controls.Add(Me.btnLock)
        Me.Controls.Add(Me.btnSeeMap)
        Me.Controls.Add(Me.btnStory)
        Me.Controls.Add(Me.PictureBox12)
        Me.Controls.Add(Me.PictureBox11)
        Me.Controls.Add(Me.btnLeave)
        Me.Controls.Add(Me.btnControls)
        Me.Controls.Add(Me.btnBegin)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.picTopCorner)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.picTopBorder)
        Me.Controls.Add(Me.picBottomBorder)
        Me.Controls.Add(Me.btnMap)
        Me.Controls.Add(Me.btnSeeFullMap)
        Me.Controls.Add(Me.btnUnlock)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnShow)
        Me.Controls.Add(Me.txtSetPass)
        Me.Controls.Add(Me.txtGivePass)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(776, 0)
        Me.Name = "frmMenu"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Run!"
        Me.TransparencyKey = System.Drawing.Color.Gainsboro
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
