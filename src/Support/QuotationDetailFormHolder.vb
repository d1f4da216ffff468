Imports BelriRia
Namespace Global.Support
Friend NotInheritable Class QuotationDetailFormHolder
    ''' <summary>
    ''' The quotation detail window the quotation reports read from; Nothing until set.
    ''' </summary>
    Friend Shared QuotationDetailForm As BelriRia.frmQuotationDetail
End Class
End Namespace
