Namespace Global.Support
Friend NotInheritable Class ErrorClearer
    ''' <summary>
    ''' Clears the current Err at the end of a Catch block.
    ''' </summary>
    Friend Shared Sub Invoke()
        Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
    End Sub
End Class
End Namespace
