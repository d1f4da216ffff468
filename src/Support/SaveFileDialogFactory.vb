Namespace Global.Support
Friend NotInheritable Class SaveFileDialogFactory
    ''' <summary>
    ''' A new save file dialog.
    ''' </summary>
    Friend Shared Function Execute() As SaveFileDialog
        Return New SaveFileDialog()
    End Function
End Class
End Namespace
