Partial Public Class arQuotationA403
    ''' <summary>
    ''' How far the row counter may go: the quotation grid's row count, in the counter's steps of
    ''' Add_Five, so that every grid row prints once.
    ''' </summary>
    Private ReadOnly Property v_iDefRowsFooterInvoice As Integer
        Get
            Return Support.RowCountReader.GetLimit(Support.ReportContext.ActiveDocument.QuotationDetail.dgvData) * Add_Five
        End Get
    End Property

    ''' <summary>
    ''' The page settings the report starts from: the print margins in AppFlags (in twips).
    ''' </summary>
    Private ReadOnly Property tPlSeting_Landscape As PageMargins
        Get
            Return New PageMargins()
        End Get
    End Property

    Private NotInheritable Class PageMargins
        Friend ReadOnly Property Hleft As Double
            Get
                Return Support.AppFlags.PrintMarginLeft
            End Get
        End Property

        Friend ReadOnly Property Hright As Double
            Get
                Return Support.AppFlags.PrintMarginRight
            End Get
        End Property

        Friend ReadOnly Property Vtop As Double
            Get
                Return Support.AppFlags.PrintMarginTop
            End Get
        End Property

        Friend ReadOnly Property Vbottom As Double
            Get
                Return Support.AppFlags.PrintMarginBottom
            End Get
        End Property
    End Class

    ''' <summary>
    ''' The orientation the report prints in.
    ''' </summary>
    Private ReadOnly Property Portrate As DataDynamics.ActiveReports.Document.PageOrientation
        Get
            Return DataDynamics.ActiveReports.Document.PageOrientation.Portrait
        End Get
    End Property
End Class
