Imports BelriRia
Namespace Global.Support
Friend NotInheritable Class InvoiceMainFormHolder
    ''' <summary>
    ''' The invoice main window that the start screen keeps; Nothing until set.
    ''' </summary>
    Friend Shared Value As BelriRia.frmInvoiceMain
End Class
End Namespace
