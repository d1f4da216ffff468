Namespace Global.Support
Friend NotInheritable Class ProjectErrorClearer
    ''' <summary>
    ''' Clears Visual Basic's Err object at the end of an error handler (ClearProjectError).
    ''' </summary>
    Friend Shared Sub Execute()
        Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
    End Sub
End Class
End Namespace
