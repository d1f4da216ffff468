Partial Public Class arQuotationA4
    ''' <summary>
    ''' The configured row count under the name the detail fetch reads it by: the quotation grid's
    ''' row count.
    ''' </summary>
    Private NotInheritable Class Globals
        Friend NotInheritable Class clsProduct
            Friend Shared ReadOnly Property intCompanyDetailRowCount As Integer
                Get
                    Return Support.RowCountReader.GetLimit(Support.ReportContext.ActiveDocument.QuotationDetail.dgvData)
                End Get
            End Property
        End Class
    End Class
End Class
