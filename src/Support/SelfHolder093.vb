Namespace Global.Support
Friend NotInheritable Class SelfHolder093
    ''' <summary>
    ''' A new printing system for a print link.
    ''' </summary>
    Friend Shared Function Execute() As DevExpress.XtraPrinting.PrintingSystem
        Return New DevExpress.XtraPrinting.PrintingSystem()
    End Function

    Friend Shared Function Run() As DevExpress.XtraPrinting.PrintingSystem
        Return Execute()
    End Function
End Class
End Namespace
