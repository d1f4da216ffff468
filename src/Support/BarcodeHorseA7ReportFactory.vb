Namespace Global.Support
Friend NotInheritable Class BarcodeHorseA7ReportFactory
    ''' <summary>
    ''' A new A7 horse barcode label report.
    ''' </summary>
    Friend Shared Function Invoke() As Global.BelriRia.arBarcodeHorseA7
        Return New Global.BelriRia.arBarcodeHorseA7()
    End Function
End Class
End Namespace
