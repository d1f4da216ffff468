Namespace Global.Support
Friend NotInheritable Class InvBillDetailTableCreator
    ''' <summary>
    ''' Creates the invoice bill detail table through the main window's CreateTableInvBillDetail.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal window As Global.BelriRia.frmMain)
        window.CreateTableInvBillDetail()
    End Sub
End Class
End Namespace
