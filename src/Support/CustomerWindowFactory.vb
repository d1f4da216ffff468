Namespace Global.Support
Friend NotInheritable Class CustomerWindowFactory
    ''' <summary>
    ''' A new customer window, for a lookup dialog.
    ''' </summary>
    Friend Shared Function Invoke() As Global.BelriRia.frmCustomer
        Return New Global.BelriRia.frmCustomer()
    End Function
End Class
End Namespace
