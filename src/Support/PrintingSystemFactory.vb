Namespace Global.Support
Friend NotInheritable Class PrintingSystemFactory
    ''' <summary>
    ''' A new printing system for a print link.
    ''' </summary>
    Friend Shared Function Execute() As DevExpress.XtraPrinting.PrintingSystem
        Return New DevExpress.XtraPrinting.PrintingSystem()
    End Function
End Class
End Namespace
