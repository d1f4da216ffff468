Namespace Global.Support
Friend NotInheritable Class FareHolder
    ''' <summary>
    ''' Runs a statement that updates data through the main window's UpdateDataField, which shows a failure
    ''' and carries on.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal window As Global.BelriRia.frmMain, ByVal sql As String)
        window.UpdateDataField(sql)
    End Sub
End Class
End Namespace
