Imports BelriRia
Namespace Global.Support
Friend NotInheritable Class InvoiceDetailFormHolder
    ''' <summary>
    ''' No invoice window: Nothing until set. Callers assign it to let go of the window they read.
    ''' </summary>
    Friend Shared Form As BelriRia.frmInvoiceDetail
    Friend Shared EmptyInvoice As BelriRia.frmInvoiceDetail
End Class
End Namespace
