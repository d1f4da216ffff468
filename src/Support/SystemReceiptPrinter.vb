Namespace Global.Support
''' <summary>
''' The receipt printers whose paper the 5x9 tax receipt sets up (AppFlags.PrinterMode holds one).
''' </summary>
Friend Enum SystemReceiptPrinter
    EpsonPLQ20
    PaperTaxFull
End Enum
End Namespace
