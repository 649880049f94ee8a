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
End Class
End Namespace
