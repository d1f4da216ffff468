Namespace Global.Support
Friend NotInheritable Class BarcodeHorseA5ReportFactory
    ''' <summary>
    ''' A new A5 horse barcode label report.
    ''' </summary>
    Friend Shared Function Invoke() As Global.BelriRia.arBarcodeHorseA5
        Return New Global.BelriRia.arBarcodeHorseA5()
    End Function
End Class
End Namespace
