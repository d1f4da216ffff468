Namespace Global.Support
Partial Friend NotInheritable Class ReportContext
    Partial Friend NotInheritable Class OpenWindows
        ' The invoice window and the print settings under the other names that the normal, tax
        ' 5x9, tax A5, 5-layer and 6-layer receipts read them by: each returns the member that
        ' holds it (InvoiceDetail, Settings).
        Friend ReadOnly Property InvoiceDetailForm As Global.BelriRia.frmInvoiceDetail
            Get
                Return InvoiceDetail
            End Get
        End Property

        Friend ReadOnly Property FormInvoiceDetail As Global.BelriRia.frmInvoiceDetail
            Get
                Return InvoiceDetail
            End Get
        End Property

        Friend ReadOnly Property Invoice As Global.BelriRia.frmInvoiceDetail
            Get
                Return InvoiceDetail
            End Get
        End Property

        Friend ReadOnly Property PrintInfo As Object
            Get
                Return Settings
            End Get
        End Property

        Friend ReadOnly Property PrintOptionsForm As Object
            Get
                Return Settings
            End Get
        End Property
    End Class
End Class
End Namespace
