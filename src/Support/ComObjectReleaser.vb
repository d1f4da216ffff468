Namespace Global.Support
Friend NotInheritable Class ComObjectReleaser
    ''' <summary>
    ''' Releases a COM object and returns its remaining count; a non-COM value throws ArgumentException.
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Object) As Integer
        Return System.Runtime.InteropServices.Marshal.ReleaseComObject(value)
    End Function
End Class
End Namespace
