Namespace Run
Partial Class frmGame
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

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

    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents lblGame As System.Windows.Forms.Label
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cboInventory As System.Windows.Forms.ComboBox
    Friend WithEvents btnInfo As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents txtCommand As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblItems As System.Windows.Forms.Label
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnMap As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents btnControls As System.Windows.Forms.Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents btnMinimize As System.Windows.Forms.Button
    Friend WithEvents btnShow As System.Windows.Forms.Button
    Friend WithEvents picSBottom As System.Windows.Forms.PictureBox
    Friend WithEvents picSSideR As System.Windows.Forms.PictureBox
    Friend WithEvents picCurRoom As System.Windows.Forms.PictureBox
    Friend WithEvents picSSideL As System.Windows.Forms.PictureBox
    Friend WithEvents picSCornerL As System.Windows.Forms.PictureBox
    Friend WithEvents picSCornerR As System.Windows.Forms.PictureBox
    Friend WithEvents picC4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents picMapR As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents picC2 As System.Windows.Forms.PictureBox
    Friend WithEvents picC1 As System.Windows.Forms.PictureBox
    Friend WithEvents picC3 As System.Windows.Forms.PictureBox
    Friend WithEvents lblPickle As System.Windows.Forms.Label
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox29 As System.Windows.Forms.PictureBox
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnUp As System.Windows.Forms.Button
    Friend WithEvents btnRight As System.Windows.Forms.Button
    Friend WithEvents btnLeft As System.Windows.Forms.Button
    Friend WithEvents picMapL As System.Windows.Forms.PictureBox
    Friend WithEvents picMapTop As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents btnHideMap As System.Windows.Forms.Button
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents picMap As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox28 As System.Windows.Forms.PictureBox
    Friend WithEvents picInfoTop As System.Windows.Forms.PictureBox
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents lblInfoTitle As System.Windows.Forms.Label
    Friend WithEvents btnHideInfo As System.Windows.Forms.Button
    Friend WithEvents picInfoSideL As System.Windows.Forms.PictureBox
    Friend WithEvents picInfoCornerL As System.Windows.Forms.PictureBox
    Friend WithEvents picInfoSideR As System.Windows.Forms.PictureBox
    Friend WithEvents picInfoCornerR As System.Windows.Forms.PictureBox
    Friend WithEvents picPMapL As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox24 As System.Windows.Forms.PictureBox
    Friend WithEvents picPMapR As System.Windows.Forms.PictureBox
    Friend WithEvents picPMapCL As System.Windows.Forms.PictureBox
    Friend WithEvents picPMapCR As System.Windows.Forms.PictureBox
    Friend WithEvents picPMapBottom As System.Windows.Forms.PictureBox
    Friend WithEvents pic0 As System.Windows.Forms.PictureBox
    Friend WithEvents picNeg1 As System.Windows.Forms.PictureBox
    Friend WithEvents pic2 As System.Windows.Forms.PictureBox
    Friend WithEvents pic3 As System.Windows.Forms.PictureBox
    Friend WithEvents pic1 As System.Windows.Forms.PictureBox
    Friend WithEvents pic5 As System.Windows.Forms.PictureBox
    Friend WithEvents lblBook As System.Windows.Forms.Label
    Friend WithEvents lblMap As System.Windows.Forms.Label
    Friend WithEvents PictureBox23 As System.Windows.Forms.PictureBox
    Friend WithEvents lblWarp As System.Windows.Forms.Label
    Friend WithEvents lblSword As System.Windows.Forms.Label
    Friend WithEvents pic21 As System.Windows.Forms.PictureBox
    Friend WithEvents lblOrb As System.Windows.Forms.Label
    Friend WithEvents lblRod As System.Windows.Forms.Label
    Friend WithEvents btnSend As System.Windows.Forms.Button
    Friend WithEvents btnContinue As System.Windows.Forms.Button
    Friend WithEvents pic18 As System.Windows.Forms.PictureBox
    Friend WithEvents lblBanana As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnLoad As System.Windows.Forms.Button
    Friend WithEvents lblSaveTime As System.Windows.Forms.Label
    Friend WithEvents PictureBox22 As System.Windows.Forms.PictureBox
    Friend WithEvents pic12 As System.Windows.Forms.PictureBox
    Friend WithEvents pic20 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox21 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents picMapSep As System.Windows.Forms.PictureBox
    Friend WithEvents picRoomBack As System.Windows.Forms.PictureBox
    Friend WithEvents picMapBack As System.Windows.Forms.PictureBox
    Friend WithEvents pic19 As System.Windows.Forms.PictureBox
    Friend WithEvents pic11 As System.Windows.Forms.PictureBox
    Friend WithEvents pic17 As System.Windows.Forms.PictureBox
    Friend WithEvents picRP As System.Windows.Forms.PictureBox
    Friend WithEvents btnHideMapInfo As System.Windows.Forms.Button
    Friend WithEvents pic4 As System.Windows.Forms.PictureBox
    Friend WithEvents pic15 As System.Windows.Forms.PictureBox
    Friend WithEvents picBottomBorder As System.Windows.Forms.PictureBox
    Friend WithEvents pic9 As System.Windows.Forms.PictureBox
    Friend WithEvents picTopBorder As System.Windows.Forms.PictureBox
    Friend WithEvents pic8 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents picExtraPath As System.Windows.Forms.PictureBox
    Friend WithEvents pic14 As System.Windows.Forms.PictureBox
    Friend WithEvents pic13 As System.Windows.Forms.PictureBox
    Friend WithEvents pic6 As System.Windows.Forms.PictureBox
    Friend WithEvents pic7 As System.Windows.Forms.PictureBox
    Friend WithEvents pic16 As System.Windows.Forms.PictureBox
    Friend WithEvents pic22 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents pic23 As System.Windows.Forms.PictureBox
    Friend WithEvents pic24 As System.Windows.Forms.PictureBox
    Friend WithEvents pic10 As System.Windows.Forms.PictureBox

    Private inroom As String
    Private Message0 As String
    Private Message1 As String
    Private Message1L As String
    Private Message1R As String
    Private Message1RI As String
    Private Message2 As String
    Private Message2L As String
    Private Message2R As String
    Private Message2R2 As String
    Private Message2R3 As String
    Private Message3 As String
    Private Message3L As String
    Private Message3L2 As String
    Private Message3LI As String
    Private Message3R As String
    Private Message3RW As String
    Private Message4I As String
    Private Message4L As String
    Private Message4LI As String
    Private Message4LMap As String
    Private Message5L As String
    Private Message5L2 As String
    Private Message6 As String
    Private Message6LW As String
    Private MessageWIN As String
    Private MessageX1 As String
    Private MessageX2 As String
    Private MessageX3 As String
    Private MessageX4 As String
    Private hasBook As Boolean
    Private hasRod As Boolean
    Private hasOrb As Boolean
    Private hasSword As Boolean
    Private hasMap As Boolean
    Private hasWarp As Boolean
    Private hasPickle As Boolean
    Private hasBanana As Boolean
    Private Bookselected As Boolean
    Private Rodselected As Boolean
    Private Orbselected As Boolean
    Private Swordselected As Boolean
    Private Mapselected As Boolean
    Private Warpselected As Boolean
    Private Pickleselected As Boolean
    Private Bananaselected As Boolean
    Private hasfinished As Boolean
    Private haspassedblock1 As Boolean
    Private haspassedblock2 As Boolean
    Private haspassedblock3 As Boolean
    Private haspassedblock4 As Boolean
    Private frmInfo As New frmInfo()
    Private frmMap As New frmMap()
    Private frmFullMap As New frmFullMap()
    Private frmAbout As New frmAbout()
    Private frmHelp As New frmHelp()
    Private frmControls As New frmControls()
    Private vartop As Integer
    Private varleft As Integer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnShow = New System.Windows.Forms.Button
        Me.btnMinimize = New System.Windows.Forms.Button
        Me.txtCommand = New System.Windows.Forms.TextBox
        Me.btnSend = New System.Windows.Forms.Button
        Me.btnContinue = New System.Windows.Forms.Button
        Me.btnUp = New System.Windows.Forms.Button
        Me.btnLeft = New System.Windows.Forms.Button
        Me.btnRight = New System.Windows.Forms.Button
        Me.btnBack = New System.Windows.Forms.Button
        Me.btnInfo = New System.Windows.Forms.Button
        Me.btnHelp = New System.Windows.Forms.Button
        Me.btnControls = New System.Windows.Forms.Button
        Me.btnMap = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnLoad = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.lblSaveTime = New System.Windows.Forms.Label
        Me.lblBook = New System.Windows.Forms.Label
        Me.lblRod = New System.Windows.Forms.Label
        Me.lblOrb = New System.Windows.Forms.Label
        Me.lblSword = New System.Windows.Forms.Label
        Me.lblMap = New System.Windows.Forms.Label
        Me.lblWarp = New System.Windows.Forms.Label
        Me.lblPickle = New System.Windows.Forms.Label
        Me.lblBanana = New System.Windows.Forms.Label
        Me.lblGame = New System.Windows.Forms.Label
        Me.lblItems = New System.Windows.Forms.Label
        Me.picTopBorder = New System.Windows.Forms.PictureBox
        Me.picBottomBorder = New System.Windows.Forms.PictureBox
        Me.lblStatus = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.picCurRoom = New System.Windows.Forms.PictureBox
        Me.picNeg1 = New System.Windows.Forms.PictureBox
        Me.pic0 = New System.Windows.Forms.PictureBox
        Me.pic1 = New System.Windows.Forms.PictureBox
        Me.pic2 = New System.Windows.Forms.PictureBox
        Me.pic3 = New System.Windows.Forms.PictureBox
        Me.pic4 = New System.Windows.Forms.PictureBox
        Me.pic5 = New System.Windows.Forms.PictureBox
        Me.pic6 = New System.Windows.Forms.PictureBox
        Me.pic7 = New System.Windows.Forms.PictureBox
        Me.pic8 = New System.Windows.Forms.PictureBox
        Me.pic9 = New System.Windows.Forms.PictureBox
        Me.pic10 = New System.Windows.Forms.PictureBox
        Me.pic11 = New System.Windows.Forms.PictureBox
        Me.pic12 = New System.Windows.Forms.PictureBox
        Me.pic13 = New System.Windows.Forms.PictureBox
        Me.pic14 = New System.Windows.Forms.PictureBox
        Me.pic15 = New System.Windows.Forms.PictureBox
        Me.pic16 = New System.Windows.Forms.PictureBox
        Me.pic17 = New System.Windows.Forms.PictureBox
        Me.pic18 = New System.Windows.Forms.PictureBox
        Me.pic19 = New System.Windows.Forms.PictureBox
        Me.pic20 = New System.Windows.Forms.PictureBox
        Me.pic21 = New System.Windows.Forms.PictureBox
        Me.pic22 = New System.Windows.Forms.PictureBox
        Me.pic23 = New System.Windows.Forms.PictureBox
        Me.pic24 = New System.Windows.Forms.PictureBox
        Me.picExtraPath = New System.Windows.Forms.PictureBox
        Me.btnHideMapInfo = New System.Windows.Forms.Button
        Me.picRP = New System.Windows.Forms.PictureBox
        Me.picPMapL = New System.Windows.Forms.PictureBox
        Me.picPMapR = New System.Windows.Forms.PictureBox
        Me.picPMapCL = New System.Windows.Forms.PictureBox
        Me.picPMapBottom = New System.Windows.Forms.PictureBox
        Me.picPMapCR = New System.Windows.Forms.PictureBox
        Me.picMapSep = New System.Windows.Forms.PictureBox
        Me.picMapBack = New System.Windows.Forms.PictureBox
        Me.picRoomBack = New System.Windows.Forms.PictureBox
        Me.btnHideMap = New System.Windows.Forms.Button
        Me.picMap = New System.Windows.Forms.PictureBox
        Me.picC1 = New System.Windows.Forms.PictureBox
        Me.picMapTop = New System.Windows.Forms.PictureBox
        Me.picC2 = New System.Windows.Forms.PictureBox
        Me.picMapL = New System.Windows.Forms.PictureBox
        Me.picMapR = New System.Windows.Forms.PictureBox
        Me.picC3 = New System.Windows.Forms.PictureBox
        Me.btnHideInfo = New System.Windows.Forms.Button
        Me.lblInfoTitle = New System.Windows.Forms.Label
        Me.lblInfo = New System.Windows.Forms.Label
        Me.picInfoCornerL = New System.Windows.Forms.PictureBox
        Me.picInfoTop = New System.Windows.Forms.PictureBox
        Me.picInfoCornerR = New System.Windows.Forms.PictureBox
        Me.picInfoSideL = New System.Windows.Forms.PictureBox
        Me.picInfoSideR = New System.Windows.Forms.PictureBox
        Me.picC4 = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'btnShow
        '
        Me.btnShow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShow.Location = New System.Drawing.Point(232, 240)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(16, 288)
        Me.btnShow.Text = "<<<"
        Me.btnShow.Visible = False
        '
        'btnMinimize
        '
        Me.btnMinimize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMinimize.Location = New System.Drawing.Point(232, 240)
        Me.btnMinimize.Name = "btnMinimize"
        Me.btnMinimize.Size = New System.Drawing.Size(16, 288)
        Me.btnMinimize.Text = ">>>"
        '
        'txtCommand
        '
        Me.txtCommand.Location = New System.Drawing.Point(264, 400)
        Me.txtCommand.Name = "txtCommand"
        Me.txtCommand.Size = New System.Drawing.Size(408, 20)
        Me.txtCommand.BackColor = System.Drawing.Color.Black
        Me.txtCommand.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCommand.ForeColor = System.Drawing.Color.WhiteSmoke
        '
        'btnSend
        '
        Me.btnSend.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSend.Location = New System.Drawing.Point(680, 400)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(80, 24)
        Me.btnSend.Text = "Send"
        '
        'btnContinue
        '
        Me.btnContinue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnContinue.Location = New System.Drawing.Point(680, 432)
        Me.btnContinue.Name = "btnContinue"
        Me.btnContinue.Size = New System.Drawing.Size(80, 24)
        Me.btnContinue.Text = "Continue"
        Me.btnContinue.Visible = False
        '
        'btnUp
        '
        Me.btnUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUp.Location = New System.Drawing.Point(472, 432)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.Size = New System.Drawing.Size(80, 24)
        Me.btnUp.Text = "Up"
        '
        'btnLeft
        '
        Me.btnLeft.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLeft.Location = New System.Drawing.Point(384, 456)
        Me.btnLeft.Name = "btnLeft"
        Me.btnLeft.Size = New System.Drawing.Size(80, 24)
        Me.btnLeft.Text = "Left"
        '
        'btnRight
        '
        Me.btnRight.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRight.Location = New System.Drawing.Point(560, 456)
        Me.btnRight.Name = "btnRight"
        Me.btnRight.Size = New System.Drawing.Size(80, 24)
        Me.btnRight.Text = "Right"
        '
        'btnBack
        '
        Me.btnBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBack.Location = New System.Drawing.Point(472, 480)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(80, 24)
        Me.btnBack.Text = "Back"
        '
        'btnInfo
        '
        Me.btnInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInfo.Location = New System.Drawing.Point(800, 264)
        Me.btnInfo.Name = "btnInfo"
        Me.btnInfo.Size = New System.Drawing.Size(160, 24)
        Me.btnInfo.Text = "Info"
        '
        'btnHelp
        '
        Me.btnHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelp.Location = New System.Drawing.Point(800, 292)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(160, 24)
        Me.btnHelp.Text = "Help"
        '
        'btnControls
        '
        Me.btnControls.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnControls.Location = New System.Drawing.Point(800, 320)
        Me.btnControls.Name = "btnControls"
        Me.btnControls.Size = New System.Drawing.Size(160, 24)
        Me.btnControls.Text = "Controls"
        '
        'btnMap
        '
        Me.btnMap.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMap.Location = New System.Drawing.Point(800, 348)
        Me.btnMap.Name = "btnMap"
        Me.btnMap.Size = New System.Drawing.Size(160, 24)
        Me.btnMap.Text = "Map"
        Me.btnMap.Visible = False
        '
        'btnSave
        '
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Location = New System.Drawing.Point(800, 376)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(160, 24)
        Me.btnSave.Text = "Save"
        '
        'btnLoad
        '
        Me.btnLoad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLoad.Location = New System.Drawing.Point(800, 404)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(160, 24)
        Me.btnLoad.Text = "Load"
        '
        'btnExit
        '
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExit.Location = New System.Drawing.Point(800, 432)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(160, 24)
        Me.btnExit.Text = "Exit"
        '
        'lblSaveTime
        '
        Me.lblSaveTime.Location = New System.Drawing.Point(800, 464)
        Me.lblSaveTime.Name = "lblSaveTime"
        Me.lblSaveTime.Size = New System.Drawing.Size(200, 32)
        Me.lblSaveTime.Visible = False
        '
        'lblBook
        '
        Me.lblBook.Location = New System.Drawing.Point(40, 264)
        Me.lblBook.Name = "lblBook"
        Me.lblBook.Size = New System.Drawing.Size(176, 16)
        Me.lblBook.Text = "Book"
        Me.lblBook.Visible = False
        '
        'lblRod
        '
        Me.lblRod.Location = New System.Drawing.Point(40, 284)
        Me.lblRod.Name = "lblRod"
        Me.lblRod.Size = New System.Drawing.Size(176, 16)
        Me.lblRod.Text = "Rod"
        Me.lblRod.Visible = False
        '
        'lblOrb
        '
        Me.lblOrb.Location = New System.Drawing.Point(40, 304)
        Me.lblOrb.Name = "lblOrb"
        Me.lblOrb.Size = New System.Drawing.Size(176, 16)
        Me.lblOrb.Text = "Orb"
        Me.lblOrb.Visible = False
        '
        'lblSword
        '
        Me.lblSword.Location = New System.Drawing.Point(40, 324)
        Me.lblSword.Name = "lblSword"
        Me.lblSword.Size = New System.Drawing.Size(176, 16)
        Me.lblSword.Text = "Sword"
        Me.lblSword.Visible = False
        '
        'lblMap
        '
        Me.lblMap.Location = New System.Drawing.Point(40, 344)
        Me.lblMap.Name = "lblMap"
        Me.lblMap.Size = New System.Drawing.Size(176, 16)
        Me.lblMap.Text = "Map"
        Me.lblMap.Visible = False
        '
        'lblWarp
        '
        Me.lblWarp.Location = New System.Drawing.Point(40, 364)
        Me.lblWarp.Name = "lblWarp"
        Me.lblWarp.Size = New System.Drawing.Size(176, 16)
        Me.lblWarp.Text = "Warp Crystal"
        Me.lblWarp.Visible = False
        '
        'lblPickle
        '
        Me.lblPickle.Location = New System.Drawing.Point(40, 384)
        Me.lblPickle.Name = "lblPickle"
        Me.lblPickle.Size = New System.Drawing.Size(176, 16)
        Me.lblPickle.Text = "Golden Pickle"
        Me.lblPickle.Visible = False
        '
        'lblBanana
        '
        Me.lblBanana.Location = New System.Drawing.Point(40, 404)
        Me.lblBanana.Name = "lblBanana"
        Me.lblBanana.Size = New System.Drawing.Size(176, 16)
        Me.lblBanana.Text = "Silver Banana"
        Me.lblBanana.Visible = False
        '
        'lblGame
        '
        Me.lblGame.Location = New System.Drawing.Point(264, 264)
        Me.lblGame.Name = "lblGame"
        Me.lblGame.Size = New System.Drawing.Size(496, 96)
        '
        'lblItems
        '
        Me.lblItems.Location = New System.Drawing.Point(264, 368)
        Me.lblItems.Name = "lblItems"
        Me.lblItems.Size = New System.Drawing.Size(496, 16)
        '
        'picTopBorder
        '
        Me.picTopBorder.Location = New System.Drawing.Point(0, 240)
        Me.picTopBorder.Name = "picTopBorder"
        Me.picTopBorder.Size = New System.Drawing.Size(1024, 8)
        Me.picTopBorder.BackColor = System.Drawing.Color.Gainsboro
        '
        'picBottomBorder
        '
        Me.picBottomBorder.Location = New System.Drawing.Point(0, 520)
        Me.picBottomBorder.Name = "picBottomBorder"
        Me.picBottomBorder.Size = New System.Drawing.Size(1024, 8)
        Me.picBottomBorder.BackColor = System.Drawing.Color.Gainsboro
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(0, 0)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(8, 8)
        Me.lblStatus.Visible = False
        '
        'Label1
        '
        ' Black behind the band's controls: the raised map-info group and its visited tiles sit behind it.
        Me.Label1.Location = New System.Drawing.Point(0, 232)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1024, 304)
        '
        'picCurRoom
        '
        Me.picCurRoom.Location = New System.Drawing.Point(500, 504)
        Me.picCurRoom.Name = "picCurRoom"
        Me.picCurRoom.Size = New System.Drawing.Size(10, 10)
        Me.picCurRoom.BackColor = System.Drawing.Color.Red
        Me.picCurRoom.Visible = False
        '
        'picNeg1
        '
        Me.picNeg1.Location = New System.Drawing.Point(580, 504)
        Me.picNeg1.Name = "picNeg1"
        Me.picNeg1.Size = New System.Drawing.Size(16, 16)
        Me.picNeg1.BackColor = System.Drawing.Color.Gray
        Me.picNeg1.Visible = False
        '
        'pic0
        '
        Me.pic0.Location = New System.Drawing.Point(560, 504)
        Me.pic0.Name = "pic0"
        Me.pic0.Size = New System.Drawing.Size(16, 16)
        Me.pic0.BackColor = System.Drawing.Color.Gray
        Me.pic0.Visible = False
        '
        'pic1
        '
        Me.pic1.Location = New System.Drawing.Point(540, 484)
        Me.pic1.Name = "pic1"
        Me.pic1.Size = New System.Drawing.Size(16, 16)
        Me.pic1.BackColor = System.Drawing.Color.Gray
        Me.pic1.Visible = False
        '
        'pic2
        '
        Me.pic2.Location = New System.Drawing.Point(560, 484)
        Me.pic2.Name = "pic2"
        Me.pic2.Size = New System.Drawing.Size(16, 16)
        Me.pic2.BackColor = System.Drawing.Color.Gray
        Me.pic2.Visible = False
        '
        'pic3
        '
        Me.pic3.Location = New System.Drawing.Point(580, 484)
        Me.pic3.Name = "pic3"
        Me.pic3.Size = New System.Drawing.Size(16, 16)
        Me.pic3.BackColor = System.Drawing.Color.Gray
        Me.pic3.Visible = False
        '
        'pic4
        '
        Me.pic4.Location = New System.Drawing.Point(600, 484)
        Me.pic4.Name = "pic4"
        Me.pic4.Size = New System.Drawing.Size(16, 16)
        Me.pic4.BackColor = System.Drawing.Color.Gray
        Me.pic4.Visible = False
        '
        'pic5
        '
        Me.pic5.Location = New System.Drawing.Point(540, 464)
        Me.pic5.Name = "pic5"
        Me.pic5.Size = New System.Drawing.Size(16, 16)
        Me.pic5.BackColor = System.Drawing.Color.Gray
        Me.pic5.Visible = False
        '
        'pic6
        '
        Me.pic6.Location = New System.Drawing.Point(560, 464)
        Me.pic6.Name = "pic6"
        Me.pic6.Size = New System.Drawing.Size(16, 16)
        Me.pic6.BackColor = System.Drawing.Color.Gray
        Me.pic6.Visible = False
        '
        'pic7
        '
        Me.pic7.Location = New System.Drawing.Point(580, 464)
        Me.pic7.Name = "pic7"
        Me.pic7.Size = New System.Drawing.Size(16, 16)
        Me.pic7.BackColor = System.Drawing.Color.Gray
        Me.pic7.Visible = False
        '
        'pic8
        '
        Me.pic8.Location = New System.Drawing.Point(600, 464)
        Me.pic8.Name = "pic8"
        Me.pic8.Size = New System.Drawing.Size(16, 16)
        Me.pic8.BackColor = System.Drawing.Color.Gray
        Me.pic8.Visible = False
        '
        'pic9
        '
        Me.pic9.Location = New System.Drawing.Point(620, 464)
        Me.pic9.Name = "pic9"
        Me.pic9.Size = New System.Drawing.Size(16, 16)
        Me.pic9.BackColor = System.Drawing.Color.Gray
        Me.pic9.Visible = False
        '
        'pic10
        '
        Me.pic10.Location = New System.Drawing.Point(500, 444)
        Me.pic10.Name = "pic10"
        Me.pic10.Size = New System.Drawing.Size(16, 16)
        Me.pic10.BackColor = System.Drawing.Color.Gray
        Me.pic10.Visible = False
        '
        'pic11
        '
        Me.pic11.Location = New System.Drawing.Point(520, 444)
        Me.pic11.Name = "pic11"
        Me.pic11.Size = New System.Drawing.Size(16, 16)
        Me.pic11.BackColor = System.Drawing.Color.Gray
        Me.pic11.Visible = False
        '
        'pic12
        '
        Me.pic12.Location = New System.Drawing.Point(540, 444)
        Me.pic12.Name = "pic12"
        Me.pic12.Size = New System.Drawing.Size(16, 16)
        Me.pic12.BackColor = System.Drawing.Color.Gray
        Me.pic12.Visible = False
        '
        'pic13
        '
        Me.pic13.Location = New System.Drawing.Point(560, 444)
        Me.pic13.Name = "pic13"
        Me.pic13.Size = New System.Drawing.Size(16, 16)
        Me.pic13.BackColor = System.Drawing.Color.Gray
        Me.pic13.Visible = False
        '
        'pic14
        '
        Me.pic14.Location = New System.Drawing.Point(580, 444)
        Me.pic14.Name = "pic14"
        Me.pic14.Size = New System.Drawing.Size(16, 16)
        Me.pic14.BackColor = System.Drawing.Color.Gray
        Me.pic14.Visible = False
        '
        'pic15
        '
        Me.pic15.Location = New System.Drawing.Point(600, 444)
        Me.pic15.Name = "pic15"
        Me.pic15.Size = New System.Drawing.Size(16, 16)
        Me.pic15.BackColor = System.Drawing.Color.Gray
        Me.pic15.Visible = False
        '
        'pic16
        '
        Me.pic16.Location = New System.Drawing.Point(500, 424)
        Me.pic16.Name = "pic16"
        Me.pic16.Size = New System.Drawing.Size(16, 16)
        Me.pic16.BackColor = System.Drawing.Color.Gray
        Me.pic16.Visible = False
        '
        'pic17
        '
        Me.pic17.Location = New System.Drawing.Point(520, 424)
        Me.pic17.Name = "pic17"
        Me.pic17.Size = New System.Drawing.Size(16, 16)
        Me.pic17.BackColor = System.Drawing.Color.Gray
        Me.pic17.Visible = False
        '
        'pic18
        '
        Me.pic18.Location = New System.Drawing.Point(540, 424)
        Me.pic18.Name = "pic18"
        Me.pic18.Size = New System.Drawing.Size(16, 16)
        Me.pic18.BackColor = System.Drawing.Color.Gray
        Me.pic18.Visible = False
        '
        'pic19
        '
        Me.pic19.Location = New System.Drawing.Point(560, 424)
        Me.pic19.Name = "pic19"
        Me.pic19.Size = New System.Drawing.Size(16, 16)
        Me.pic19.BackColor = System.Drawing.Color.Gray
        Me.pic19.Visible = False
        '
        'pic20
        '
        Me.pic20.Location = New System.Drawing.Point(520, 404)
        Me.pic20.Name = "pic20"
        Me.pic20.Size = New System.Drawing.Size(16, 16)
        Me.pic20.BackColor = System.Drawing.Color.Gray
        Me.pic20.Visible = False
        '
        'pic21
        '
        Me.pic21.Location = New System.Drawing.Point(540, 404)
        Me.pic21.Name = "pic21"
        Me.pic21.Size = New System.Drawing.Size(16, 16)
        Me.pic21.BackColor = System.Drawing.Color.Gray
        Me.pic21.Visible = False
        '
        'pic22
        '
        Me.pic22.Location = New System.Drawing.Point(600, 424)
        Me.pic22.Name = "pic22"
        Me.pic22.Size = New System.Drawing.Size(16, 16)
        Me.pic22.BackColor = System.Drawing.Color.Gray
        Me.pic22.Visible = False
        '
        'pic23
        '
        Me.pic23.Location = New System.Drawing.Point(620, 424)
        Me.pic23.Name = "pic23"
        Me.pic23.Size = New System.Drawing.Size(16, 16)
        Me.pic23.BackColor = System.Drawing.Color.Gray
        Me.pic23.Visible = False
        '
        'pic24
        '
        Me.pic24.Location = New System.Drawing.Point(620, 404)
        Me.pic24.Name = "pic24"
        Me.pic24.Size = New System.Drawing.Size(16, 16)
        Me.pic24.BackColor = System.Drawing.Color.Gray
        Me.pic24.Visible = False
        '
        'picExtraPath
        '
        Me.picExtraPath.Location = New System.Drawing.Point(596, 470)
        Me.picExtraPath.Name = "picExtraPath"
        Me.picExtraPath.Size = New System.Drawing.Size(4, 4)
        Me.picExtraPath.BackColor = System.Drawing.Color.Gray
        Me.picExtraPath.Visible = False
        '
        'btnHideMapInfo
        '
        Me.btnHideMapInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHideMapInfo.Location = New System.Drawing.Point(736, 504)
        Me.btnHideMapInfo.Name = "btnHideMapInfo"
        Me.btnHideMapInfo.Size = New System.Drawing.Size(24, 24)
        Me.btnHideMapInfo.Text = "x"
        Me.btnHideMapInfo.Visible = False
        '
        'picRP
        '
        Me.picRP.Location = New System.Drawing.Point(280, 416)
        Me.picRP.Name = "picRP"
        Me.picRP.Size = New System.Drawing.Size(96, 96)
        Me.picRP.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRP.Visible = False
        '
        'picPMapL
        '
        Me.picPMapL.Location = New System.Drawing.Point(256, 392)
        Me.picPMapL.Name = "picPMapL"
        Me.picPMapL.Size = New System.Drawing.Size(8, 144)
        Me.picPMapL.BackColor = System.Drawing.Color.Gainsboro
        Me.picPMapL.Visible = False
        '
        'picPMapR
        '
        Me.picPMapR.Location = New System.Drawing.Point(760, 392)
        Me.picPMapR.Name = "picPMapR"
        Me.picPMapR.Size = New System.Drawing.Size(8, 144)
        Me.picPMapR.BackColor = System.Drawing.Color.Gainsboro
        Me.picPMapR.Visible = False
        '
        'picPMapCL
        '
        Me.picPMapCL.Location = New System.Drawing.Point(256, 536)
        Me.picPMapCL.Name = "picPMapCL"
        Me.picPMapCL.Size = New System.Drawing.Size(8, 8)
        Me.picPMapCL.BackColor = System.Drawing.Color.Gainsboro
        Me.picPMapCL.Visible = False
        '
        'picPMapBottom
        '
        Me.picPMapBottom.Location = New System.Drawing.Point(264, 536)
        Me.picPMapBottom.Name = "picPMapBottom"
        Me.picPMapBottom.Size = New System.Drawing.Size(496, 8)
        Me.picPMapBottom.BackColor = System.Drawing.Color.Gainsboro
        Me.picPMapBottom.Visible = False
        '
        'picPMapCR
        '
        Me.picPMapCR.Location = New System.Drawing.Point(760, 536)
        Me.picPMapCR.Name = "picPMapCR"
        Me.picPMapCR.Size = New System.Drawing.Size(8, 8)
        Me.picPMapCR.BackColor = System.Drawing.Color.Gainsboro
        Me.picPMapCR.Visible = False
        '
        'picMapSep
        '
        Me.picMapSep.Location = New System.Drawing.Point(392, 392)
        Me.picMapSep.Name = "picMapSep"
        Me.picMapSep.Size = New System.Drawing.Size(8, 144)
        Me.picMapSep.BackColor = System.Drawing.Color.Gainsboro
        Me.picMapSep.Visible = False
        '
        'picMapBack
        '
        Me.picMapBack.Location = New System.Drawing.Point(264, 392)
        Me.picMapBack.Name = "picMapBack"
        Me.picMapBack.Size = New System.Drawing.Size(128, 144)
        Me.picMapBack.BackColor = System.Drawing.Color.DimGray
        Me.picMapBack.Visible = False
        '
        'picRoomBack
        '
        Me.picRoomBack.Location = New System.Drawing.Point(400, 392)
        Me.picRoomBack.Name = "picRoomBack"
        Me.picRoomBack.Size = New System.Drawing.Size(360, 144)
        Me.picRoomBack.BackColor = System.Drawing.Color.DimGray
        Me.picRoomBack.Visible = False
        '
        'btnHideMap
        '
        Me.btnHideMap.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHideMap.Location = New System.Drawing.Point(704, 224)
        Me.btnHideMap.Name = "btnHideMap"
        Me.btnHideMap.Size = New System.Drawing.Size(24, 24)
        Me.btnHideMap.Text = "x"
        Me.btnHideMap.Visible = False
        '
        'picMap
        '
        Me.picMap.Location = New System.Drawing.Point(512, 240)
        Me.picMap.Name = "picMap"
        Me.picMap.Size = New System.Drawing.Size(216, 160)
        Me.picMap.BackColor = System.Drawing.Color.DimGray
        Me.picMap.Visible = False
        '
        'picC1
        '
        Me.picC1.Location = New System.Drawing.Point(504, 216)
        Me.picC1.Name = "picC1"
        Me.picC1.Size = New System.Drawing.Size(8, 8)
        Me.picC1.BackColor = System.Drawing.Color.Gainsboro
        Me.picC1.Visible = False
        '
        'picMapTop
        '
        Me.picMapTop.Location = New System.Drawing.Point(512, 216)
        Me.picMapTop.Name = "picMapTop"
        Me.picMapTop.Size = New System.Drawing.Size(216, 8)
        Me.picMapTop.BackColor = System.Drawing.Color.Gainsboro
        Me.picMapTop.Visible = False
        '
        'picC2
        '
        Me.picC2.Location = New System.Drawing.Point(728, 216)
        Me.picC2.Name = "picC2"
        Me.picC2.Size = New System.Drawing.Size(8, 8)
        Me.picC2.BackColor = System.Drawing.Color.Gainsboro
        Me.picC2.Visible = False
        '
        'picMapL
        '
        Me.picMapL.Location = New System.Drawing.Point(504, 224)
        Me.picMapL.Name = "picMapL"
        Me.picMapL.Size = New System.Drawing.Size(8, 176)
        Me.picMapL.BackColor = System.Drawing.Color.Gainsboro
        Me.picMapL.Visible = False
        '
        'picMapR
        '
        Me.picMapR.Location = New System.Drawing.Point(728, 224)
        Me.picMapR.Name = "picMapR"
        Me.picMapR.Size = New System.Drawing.Size(8, 176)
        Me.picMapR.BackColor = System.Drawing.Color.Gainsboro
        Me.picMapR.Visible = False
        '
        'picC3
        '
        Me.picC3.Location = New System.Drawing.Point(504, 208)
        Me.picC3.Name = "picC3"
        Me.picC3.Size = New System.Drawing.Size(232, 8)
        Me.picC3.BackColor = System.Drawing.Color.Gainsboro
        Me.picC3.Visible = False
        '
        'btnHideInfo
        '
        Me.btnHideInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHideInfo.Location = New System.Drawing.Point(736, 232)
        Me.btnHideInfo.Name = "btnHideInfo"
        Me.btnHideInfo.Size = New System.Drawing.Size(24, 24)
        Me.btnHideInfo.Text = "x"
        Me.btnHideInfo.Visible = False
        '
        'lblInfoTitle
        '
        Me.lblInfoTitle.Location = New System.Drawing.Point(272, 248)
        Me.lblInfoTitle.Name = "lblInfoTitle"
        Me.lblInfoTitle.Size = New System.Drawing.Size(224, 24)
        Me.lblInfoTitle.Visible = False
        '
        'lblInfo
        '
        Me.lblInfo.Location = New System.Drawing.Point(272, 280)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(224, 160)
        Me.lblInfo.Visible = False
        '
        'picInfoCornerL
        '
        Me.picInfoCornerL.Location = New System.Drawing.Point(256, 224)
        Me.picInfoCornerL.Name = "picInfoCornerL"
        Me.picInfoCornerL.Size = New System.Drawing.Size(8, 8)
        Me.picInfoCornerL.BackColor = System.Drawing.Color.Gainsboro
        Me.picInfoCornerL.Visible = False
        '
        'picInfoTop
        '
        Me.picInfoTop.Location = New System.Drawing.Point(264, 224)
        Me.picInfoTop.Name = "picInfoTop"
        Me.picInfoTop.Size = New System.Drawing.Size(496, 8)
        Me.picInfoTop.BackColor = System.Drawing.Color.Gainsboro
        Me.picInfoTop.Visible = False
        '
        'picInfoCornerR
        '
        Me.picInfoCornerR.Location = New System.Drawing.Point(760, 224)
        Me.picInfoCornerR.Name = "picInfoCornerR"
        Me.picInfoCornerR.Size = New System.Drawing.Size(8, 8)
        Me.picInfoCornerR.BackColor = System.Drawing.Color.Gainsboro
        Me.picInfoCornerR.Visible = False
        '
        'picInfoSideL
        '
        Me.picInfoSideL.Location = New System.Drawing.Point(256, 232)
        Me.picInfoSideL.Name = "picInfoSideL"
        Me.picInfoSideL.Size = New System.Drawing.Size(8, 208)
        Me.picInfoSideL.BackColor = System.Drawing.Color.Gainsboro
        Me.picInfoSideL.Visible = False
        '
        'picInfoSideR
        '
        Me.picInfoSideR.Location = New System.Drawing.Point(760, 232)
        Me.picInfoSideR.Name = "picInfoSideR"
        Me.picInfoSideR.Size = New System.Drawing.Size(8, 208)
        Me.picInfoSideR.BackColor = System.Drawing.Color.Gainsboro
        Me.picInfoSideR.Visible = False
        '
        'picC4
        '
        Me.picC4.Location = New System.Drawing.Point(256, 216)
        Me.picC4.Name = "picC4"
        Me.picC4.Size = New System.Drawing.Size(512, 8)
        Me.picC4.BackColor = System.Drawing.Color.Gainsboro
        Me.picC4.Visible = False
        '
        'frmGame
        '
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.Controls.Add(Me.txtCommand)
        Me.Controls.Add(Me.btnShow)
        Me.Controls.Add(Me.btnMinimize)
        Me.Controls.Add(Me.btnSend)
        Me.Controls.Add(Me.btnContinue)
        Me.Controls.Add(Me.btnUp)
        Me.Controls.Add(Me.btnLeft)
        Me.Controls.Add(Me.btnRight)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnInfo)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnControls)
        Me.Controls.Add(Me.btnMap)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnLoad)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.lblSaveTime)
        Me.Controls.Add(Me.lblBook)
        Me.Controls.Add(Me.lblRod)
        Me.Controls.Add(Me.lblOrb)
        Me.Controls.Add(Me.lblSword)
        Me.Controls.Add(Me.lblMap)
        Me.Controls.Add(Me.lblWarp)
        Me.Controls.Add(Me.lblPickle)
        Me.Controls.Add(Me.lblBanana)
        Me.Controls.Add(Me.lblGame)
        Me.Controls.Add(Me.lblItems)
        Me.Controls.Add(Me.picTopBorder)
        Me.Controls.Add(Me.picBottomBorder)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.picCurRoom)
        Me.Controls.Add(Me.picNeg1)
        Me.Controls.Add(Me.pic0)
        Me.Controls.Add(Me.pic1)
        Me.Controls.Add(Me.pic2)
        Me.Controls.Add(Me.pic3)
        Me.Controls.Add(Me.pic4)
        Me.Controls.Add(Me.pic5)
        Me.Controls.Add(Me.pic6)
        Me.Controls.Add(Me.pic7)
        Me.Controls.Add(Me.pic8)
        Me.Controls.Add(Me.pic9)
        Me.Controls.Add(Me.pic10)
        Me.Controls.Add(Me.pic11)
        Me.Controls.Add(Me.pic12)
        Me.Controls.Add(Me.pic13)
        Me.Controls.Add(Me.pic14)
        Me.Controls.Add(Me.pic15)
        Me.Controls.Add(Me.pic16)
        Me.Controls.Add(Me.pic17)
        Me.Controls.Add(Me.pic18)
        Me.Controls.Add(Me.pic19)
        Me.Controls.Add(Me.pic20)
        Me.Controls.Add(Me.pic21)
        Me.Controls.Add(Me.pic22)
        Me.Controls.Add(Me.pic23)
        Me.Controls.Add(Me.pic24)
        Me.Controls.Add(Me.picExtraPath)
        Me.Controls.Add(Me.btnHideMapInfo)
        Me.Controls.Add(Me.picRP)
        Me.Controls.Add(Me.picPMapL)
        Me.Controls.Add(Me.picPMapR)
        Me.Controls.Add(Me.picPMapCL)
        Me.Controls.Add(Me.picPMapBottom)
        Me.Controls.Add(Me.picPMapCR)
        Me.Controls.Add(Me.picMapSep)
        Me.Controls.Add(Me.picMapBack)
        Me.Controls.Add(Me.picRoomBack)
        Me.Controls.Add(Me.btnHideMap)
        Me.Controls.Add(Me.picMap)
        Me.Controls.Add(Me.picC1)
        Me.Controls.Add(Me.picMapTop)
        Me.Controls.Add(Me.picC2)
        Me.Controls.Add(Me.picMapL)
        Me.Controls.Add(Me.picMapR)
        Me.Controls.Add(Me.picC3)
        Me.Controls.Add(Me.btnHideInfo)
        Me.Controls.Add(Me.lblInfoTitle)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.picInfoCornerL)
        Me.Controls.Add(Me.picInfoTop)
        Me.Controls.Add(Me.picInfoCornerR)
        Me.Controls.Add(Me.picInfoSideL)
        Me.Controls.Add(Me.picInfoSideR)
        Me.Controls.Add(Me.picC4)
        Me.Font = New System.Drawing.Font("Copperplate Gothic Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        ' Off screen to the right: the menu's Timer2 parks the menu whenever this form's Left is 0.
        Me.Location = New System.Drawing.Point(1024, 0)
        Me.Name = "frmGame"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Run!"
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
