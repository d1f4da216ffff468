Namespace Global.Support
Friend NotInheritable Class FileDialogFileNameReader
    ''' <summary>
    ''' The file name chosen in the file dialog.
    ''' </summary>
    Friend Shared Function Invoke(ByVal dialog As FileDialog) As String
        Return dialog.FileName
    End Function
End Class
End Namespace
