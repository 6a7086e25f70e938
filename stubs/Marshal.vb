' Stand-in for Marshal.ReleaseComObject, compiled into StoM only where the build is not on
' Windows. Mono has no COM, and its own ReleaseComObject throws for any object that is not a COM
' object, such as the Excel stand-in beside this file; with no COM there is nothing to release.
Namespace Global.System.Runtime.InteropServices

    Friend Class Marshal
        Public Shared Function ReleaseComObject(ByVal o As Object) As Integer
            Return 0
        End Function
    End Class

End Namespace
