Imports BelriRia
Namespace Global.Support
Friend NotInheritable Class QuotationMainFormHolder
    ''' <summary>
    ''' The quotation main window that the main window's menu keeps; Nothing until set.
    ''' </summary>
    Friend Shared QuotationMainForm As BelriRia.frmQuotationMain
End Class
End Namespace
