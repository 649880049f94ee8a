Namespace Run
''' <summary>
''' The full map. Its art is missing, so it shows frmMap's blank placeholder and closes as frmMap
''' does.
''' </summary>
Public Class frmFullMap
    Inherits frmMap
End Class
End Namespace
