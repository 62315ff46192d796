''' <summary>
''' Declares the frmNodeRename class, which adds no members in this body.
''' </summary>
Public Class frmNodeRename

End Class
