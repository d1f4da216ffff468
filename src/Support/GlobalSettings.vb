Namespace Global.BelriRia
''' <summary>
''' Settings that the bill list reads as text.
''' </summary>
Friend NotInheritable Class GlobalSettings
    ''' <summary>
    ''' How the bill list shows its group subtotals: a GroupFooterShowMode number as text; empty
    ''' until set, and the list then takes its own default.
    ''' </summary>
    Friend Shared pStr_BillSubTotalShow As String = ""
End Class
End Namespace
