Namespace Global.Support
Friend NotInheritable Class FilterPanel
    ''' <summary>
    ''' Clears the current Err at the end of a Catch block.
    ''' </summary>
    Friend Shared Sub Invoke()
        Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
    End Sub

    Friend Shared Sub Execute()
        Invoke()
    End Sub

    Friend Shared Sub Run()
        Invoke()
    End Sub
End Class
End Namespace
