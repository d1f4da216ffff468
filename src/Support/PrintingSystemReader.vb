Namespace Global.Support
Friend NotInheritable Class PrintingSystemReader
    ''' <summary>
    ''' The print link's printing system.
    ''' </summary>
    Friend Shared Function Invoke(ByVal link As DevExpress.XtraPrinting.PrintableComponentLink) As DevExpress.XtraPrinting.PrintingSystem
        Return link.PrintingSystem
    End Function
End Class
End Namespace
