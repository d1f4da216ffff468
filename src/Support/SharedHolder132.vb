Namespace Global.Support
Friend NotInheritable Class SharedHolder132
    ''' <summary>
    ''' A new customer window, for a lookup dialog.
    ''' </summary>
    Friend Shared Function Invoke() As Global.BelriRia.frmCustomer
        Return New Global.BelriRia.frmCustomer()
    End Function

    Friend Shared Function Run() As Global.BelriRia.frmCustomer
        Return Invoke()
    End Function
End Class
End Namespace
