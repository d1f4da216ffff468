Namespace Global.Support
Friend NotInheritable Class ViewerDocumentSetter
    ''' <summary>
    ''' Shows the document in the report viewer.
    ''' </summary>
    Friend Shared Sub Run(ByVal viewer As DataDynamics.ActiveReports.Viewer.Viewer, ByVal document As DataDynamics.ActiveReports.Document.Document)
        viewer.Document = document
    End Sub
End Class
End Namespace
