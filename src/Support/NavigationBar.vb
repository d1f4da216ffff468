Namespace Global.Support
Friend NotInheritable Class NavigationBar
    ''' <summary>
    ''' Records the exception as the current Err, as a Catch block does.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal ex As Exception)
        Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
    End Sub

    Friend Shared Sub Execute(ByVal ex As Exception)
        Invoke(ex)
    End Sub

    Friend Shared Sub Run(ByVal ex As Exception)
        Invoke(ex)
    End Sub
End Class
End Namespace
