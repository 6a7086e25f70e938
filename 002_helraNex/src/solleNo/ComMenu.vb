' Declares the ComMenu class in the solleNo namespace with an empty body.
Namespace solleNo
Public Class ComMenu
End Class
End Namespace
