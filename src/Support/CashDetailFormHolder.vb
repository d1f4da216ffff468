Imports BelriRia
Namespace Global.Support
Friend NotInheritable Class CashDetailFormHolder
    ''' <summary>
    ''' The cash detail window the receipts read from; Nothing until set.
    ''' </summary>
    Friend Shared Form As BelriRia.frmCashDetail
End Class
End Namespace
