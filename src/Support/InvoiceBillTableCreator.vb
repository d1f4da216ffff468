Namespace Global.Support
Friend NotInheritable Class InvoiceBillTableCreator
    ''' <summary>
    ''' Creates the invoice bill table through the main window's CreateTableInvBill.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal window As Global.BelriRia.frmMain)
        window.CreateTableInvBill()
    End Sub
End Class
End Namespace
