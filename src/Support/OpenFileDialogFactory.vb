Namespace Global.Support
Friend NotInheritable Class OpenFileDialogFactory
    ''' <summary>
    ''' A new file dialog for opening a file.
    ''' </summary>
    Friend Shared Function Run() As OpenFileDialog
        Return New OpenFileDialog()
    End Function
End Class
End Namespace
