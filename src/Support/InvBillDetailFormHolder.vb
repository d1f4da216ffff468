Imports BelriRia
Namespace Global.Support
Friend NotInheritable Class InvBillDetailFormHolder
    ''' <summary>
    ''' No invoice bill window: Nothing until set. The bill report assigns it to let go of the
    ''' window it read.
    ''' </summary>
    Friend Shared InvoiceDetailForm As BelriRia.frmInvBillDetail
End Class
End Namespace
