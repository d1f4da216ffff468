Namespace Global.Support
Friend NotInheritable Class FileSizeReader
    ''' <summary>
    ''' The file's size in bytes (Length).
    ''' </summary>
    Friend Shared Function Invoke(ByVal file As System.IO.FileInfo) As Long
        Return file.Length
    End Function
End Class
End Namespace
