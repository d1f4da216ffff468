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

        ''' <summary>
        ''' The quotation window under the other name that the quotation reports read it by.
        ''' </summary>
        Friend ReadOnly Property QuotationForm As Global.BelriRia.frmQuotationDetail
            Get
                Return QuotationDetail
            End Get
        End Property

        ''' <summary>
        ''' The master list window that the quotation window opens to edit a combo box's list.
        ''' </summary>
        Friend ReadOnly Property QueryDialog As Form
            Get
                Return Global.BelriRia.My.MyProject.Forms.frmManageDetail
            End Get
        End Property

        ''' <summary>
        ''' The quotation window under the names that the A401 and A402 layouts read their print
        ''' options (Options, Params) and the current quotation (TheCurrentQuotation) by.
        ''' </summary>
        Friend ReadOnly Property Options As Global.BelriRia.frmQuotationDetail
            Get
                Return QuotationDetail
            End Get
        End Property

        Friend ReadOnly Property Params As Global.BelriRia.frmQuotationDetail
            Get
                Return QuotationDetail
            End Get
        End Property

        Friend ReadOnly Property TheCurrentQuotation As Global.BelriRia.frmQuotationDetail
            Get
                Return QuotationDetail
            End Get
        End Property
    End Class
End Class
End Namespace
