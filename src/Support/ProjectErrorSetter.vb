Namespace Global.Support
Friend NotInheritable Class ProjectErrorSetter
    ''' <summary>
    ''' Records the exception as the current Err, as a Catch block does.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal ex As Exception)
        Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
    End Sub
End Class
End Namespace
