Namespace Global.Support
Friend NotInheritable Class InstanceHolder015
    ''' <summary>
    ''' Tells the report whether the data has ended (the fetch's EOF).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs, ByVal eof As Boolean)
        eArgs.EOF = eof
    End Sub

    Friend Shared Sub SetVisible(ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs, ByVal eof As Boolean)
        Invoke(eArgs, eof)
    End Sub
End Class
End Namespace
