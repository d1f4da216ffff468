Namespace Global.Support
Friend NotInheritable Class SelfHolder002
    ''' <summary>
    ''' A new save file dialog.
    ''' </summary>
    Friend Shared Function Execute() As SaveFileDialog
        Return New SaveFileDialog()
    End Function

    Friend Shared Function Run() As SaveFileDialog
        Return Execute()
    End Function
End Class
End Namespace
