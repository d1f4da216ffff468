Namespace Global.Support
Partial Friend NotInheritable Class ReportContext
    Partial Friend NotInheritable Class OpenWindows
        ''' <summary>
        ''' The barcode label window, whose grid and settings the label reports read.
        ''' </summary>
        Friend ReadOnly Property BarcodeForm As Global.BelriRia.frmBarcodeMain
            Get
                Return Global.BelriRia.My.MyProject.Forms.frmBarcodeMain
            End Get
        End Property
    End Class
End Class
End Namespace
