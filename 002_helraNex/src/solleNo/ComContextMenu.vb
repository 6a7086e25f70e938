' Declares an empty class in the namespace; it adds no members.
Namespace solleNo
Public Class ComContextMenu

End Class
End Namespace
