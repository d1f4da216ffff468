Namespace Global.Support
Friend NotInheritable Class ProductFormFactory
    ''' <summary>
    ''' A new product window.
    ''' </summary>
    Friend Shared Function Invoke() As Global.BelriRia.frmProduct
        Return New Global.BelriRia.frmProduct()
    End Function
End Class
End Namespace
