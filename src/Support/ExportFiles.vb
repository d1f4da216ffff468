Namespace Global.Support
''' <summary>
''' The names that the export dialogs offer for the files they write.
''' </summary>
Friend NotInheritable Class ExportFiles
    ''' <summary>
    ''' A file name made of the current date and time to the second, so each export gets its own.
    ''' </summary>
    Friend Shared Function GeneratePdfFileName() As String
        Return Now.ToString("yyyyMMddHHmmss")
    End Function
End Class
End Namespace
