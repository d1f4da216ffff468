Namespace Global.Support
Friend NotInheritable Class RestoreDirectorySetter
    ''' <summary>
    ''' Sets whether the file dialog goes back to the folder it started in when it closes.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal dialog As FileDialog, ByVal restore As Boolean)
        dialog.RestoreDirectory = restore
    End Sub
End Class
End Namespace
