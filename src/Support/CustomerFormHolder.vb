Imports BelriRia
Namespace Global.Support
Friend NotInheritable Class CustomerFormHolder
    ''' <summary>
    ''' The customer window that the start screen keeps; Nothing until set.
    ''' </summary>
    Friend Shared Value As BelriRia.frmCustomer
End Class
End Namespace
