Imports VB = Microsoft.VisualBasic

Namespace Run
Partial Public Class frmGame
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
#End Region 
End Class
End Namespace
