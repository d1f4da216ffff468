Namespace Global.Support
Friend NotInheritable Class FileInfoFactory
    ''' <summary>
    ''' The file at the path (a new FileInfo).
    ''' </summary>
    Friend Shared Function Run(ByVal path As String) As System.IO.FileInfo
        Return New System.IO.FileInfo(path)
    End Function
End Class
End Namespace
