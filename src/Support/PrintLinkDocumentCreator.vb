Namespace Global.Support
Friend NotInheritable Class PrintLinkDocumentCreator
    ''' <summary>
    ''' Builds the print link's document.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal link As DevExpress.XtraPrinting.PrintableComponentLink)
        link.CreateDocument()
    End Sub
End Class
End Namespace
