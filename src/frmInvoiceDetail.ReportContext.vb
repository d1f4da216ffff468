Namespace Global.Support
Partial Friend NotInheritable Class ReportContext
    Partial Friend NotInheritable Class OpenWindows
        ''' <summary>
        ''' The invoice window, whose lines, totals, customer and payment the receipts read.
        ''' </summary>
        Friend ReadOnly Property InvoiceDetail As Global.BelriRia.frmInvoiceDetail
            Get
                Return Global.BelriRia.My.MyProject.Forms.frmInvoiceDetail
            End Get
        End Property
    End Class
End Class
End Namespace
