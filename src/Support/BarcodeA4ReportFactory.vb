Namespace Global.Support
Friend NotInheritable Class BarcodeA4ReportFactory
    ''' <summary>
    ''' A new A4 barcode label report.
    ''' </summary>
    Friend Shared Function Invoke() As Global.BelriRia.arBarcodeA4
        Return New Global.BelriRia.arBarcodeA4()
    End Function
End Class
End Namespace
