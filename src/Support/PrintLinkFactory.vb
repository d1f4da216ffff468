Namespace Global.Support
Friend NotInheritable Class PrintLinkFactory
    ''' <summary>
    ''' A new print link on the printing system.
    ''' </summary>
    Friend Shared Function Execute(ByVal ps As DevExpress.XtraPrinting.PrintingSystem) As DevExpress.XtraPrinting.PrintableComponentLink
        Return New DevExpress.XtraPrinting.PrintableComponentLink(ps)
    End Function
End Class
End Namespace
