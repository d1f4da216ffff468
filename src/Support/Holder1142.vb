Namespace Global.Support
Friend NotInheritable Class Holder1142
    ''' <summary>
    ''' Sets the paper kind.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal settings As DataDynamics.ActiveReports.PageSettings, ByVal kind As System.Drawing.Printing.PaperKind)
        settings.PaperKind = kind
    End Sub

    Friend Shared Sub SetPaperKind(ByVal settings As DataDynamics.ActiveReports.PageSettings, ByVal kind As System.Drawing.Printing.PaperKind)
        Invoke(settings, kind)
    End Sub

    Friend Shared Sub SetValue(ByVal settings As DataDynamics.ActiveReports.PageSettings, ByVal kind As System.Drawing.Printing.PaperKind)
        Invoke(settings, kind)
    End Sub
End Class
End Namespace
