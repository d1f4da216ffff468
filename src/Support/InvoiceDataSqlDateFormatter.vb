Namespace Global.Support
Friend NotInheritable Class InvoiceDataSqlDateFormatter
    ''' <summary>
    ''' The date as the invoice data window writes it into its SQL text (its FormatSqlDate).
    ''' </summary>
    Friend Shared Function Invoke(ByVal window As Global.BelriRia.frmInvoiceData, ByVal value As Date) As String
        Return window.FormatSqlDate(value)
    End Function
End Class
End Namespace
