Namespace Global.Support
Partial Friend NotInheritable Class ReportContext
    Partial Friend NotInheritable Class OpenWindows
        ''' <summary>
        ''' The barcode label window, whose grid and settings the label reports read. BarcodeForm and
        ''' oStore are the same window under the names the reports use.
        ''' </summary>
        Friend ReadOnly Property BarcodeForm As Global.BelriRia.frmBarcodeMain
            Get
                Return Global.BelriRia.My.MyProject.Forms.frmBarcodeMain
            End Get
        End Property

        Friend ReadOnly Property oStore As Global.BelriRia.frmBarcodeMain
            Get
                Return BarcodeForm
            End Get
        End Property
    End Class
End Class
End Namespace
