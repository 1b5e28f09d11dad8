' Stand-in for System.Runtime.InteropServices.Marshal.ReleaseComObject on non-Windows builds: Excel
' here is the ClosedXML stand-in (stubs/Excel), whose objects hold no COM reference, so there is
' nothing to release and the count left is 0. Mono's own throws ArgumentException for them.
Friend Class Marshal
    Public Shared Function ReleaseComObject(o As Object) As Integer
        Return 0
    End Function
End Class
