''' <summary>
''' File helpers that the windows share.
''' </summary>
Friend NotInheritable Class Common
    ''' <summary>
    ''' True when a file is at the path.
    ''' </summary>
    Friend Shared Function IsFileExist(ByVal path As String) As Boolean
        Return IO.File.Exists(path)
    End Function
End Class
