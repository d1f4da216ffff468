Namespace Global.Support
Friend NotInheritable Class ReportDocumentGetter
    ''' <summary>
    ''' The report's Document, filled by Run.
    ''' </summary>
    Friend Shared Function Run(ByVal report As DataDynamics.ActiveReports.ActiveReport) As DataDynamics.ActiveReports.Document.Document
        Return report.Document
    End Function
End Class
End Namespace
