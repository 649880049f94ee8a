Namespace Run
''' <summary>
''' A Windows Forms form that adds no members or behavior of its own.
''' </summary>
Public Class frmInfo
    Inherits System.Windows.Forms.Form
End Class
End Namespace
