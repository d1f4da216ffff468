Namespace Global.Support
Friend NotInheritable Class FileStreamOpener
    ''' <summary>
    ''' Opens the file with the given mode, access and sharing.
    ''' </summary>
    Friend Shared Function Invoke(ByVal path As String, ByVal mode As System.IO.FileMode, ByVal access As System.IO.FileAccess, ByVal share As System.IO.FileShare) As System.IO.FileStream
        Return New System.IO.FileStream(path, mode, access, share)
    End Function
End Class
End Namespace
