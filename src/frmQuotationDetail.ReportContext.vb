Namespace Global.Support
Partial Friend NotInheritable Class ReportContext
    Partial Friend NotInheritable Class OpenWindows
        ''' <summary>
        ''' The quotation window, whose customer, lines, totals and print options the quotation
        ''' reports read.
        ''' </summary>
        Friend ReadOnly Property QuotationDetail As Global.BelriRia.frmQuotationDetail
            Get
                Return Global.BelriRia.My.MyProject.Forms.frmQuotationDetail
            End Get
        End Property
    End Class
End Class
End Namespace
