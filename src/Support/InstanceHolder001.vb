Namespace Global.Support
Friend NotInheritable Class InstanceHolder001
    ''' <summary>
    ''' Runs a statement that adds a field through the main window's AddField, which shows a failure and
    ''' carries on.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal window As Global.BelriRia.frmMain, ByVal sql As String)
        window.AddField(sql)
    End Sub
End Class
End Namespace
