Namespace Global.Support
Partial Friend NotInheritable Class ReportContext
    Partial Friend NotInheritable Class OpenWindows
        ' The invoice window and the receipt settings under the names that the A4 receipts read them by.
        Friend ReadOnly Property CompInfo As Object
            Get
                Return Settings
            End Get
        End Property

        Friend ReadOnly Property CurrentInvoiceForm As Global.BelriRia.frmInvoiceDetail
            Get
                Return InvoiceDetail
            End Get
        End Property

        Friend ReadOnly Property CurrentModule As Object
            Get
                Return Settings
            End Get
        End Property

        Friend ReadOnly Property HIS As Object
            Get
                Return Settings
            End Get
        End Property

        Friend ReadOnly Property sysDoc As Object
            Get
                Return Settings
            End Get
        End Property

        ''' <summary>The document that a report reads, as the A408 receipt asks for it.</summary>
        Friend Function GetCurrent() As Object
            Return Current
        End Function
    End Class
End Class
End Namespace
