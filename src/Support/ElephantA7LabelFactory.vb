Namespace Global.Support
Friend NotInheritable Class ElephantA7LabelFactory
    ''' <summary>
    ''' A new A7 elephant barcode label report.
    ''' </summary>
    Friend Shared Function Invoke() As Global.BelriRia.arBarcodeElephantA7
        Return New Global.BelriRia.arBarcodeElephantA7()
    End Function
End Class
End Namespace
