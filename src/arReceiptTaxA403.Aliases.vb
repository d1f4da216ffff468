Partial Public Class arReceiptTaxA403
    ''' <summary>
    ''' The amount written out in words (AmountToTextConverter.Invoke).
    ''' </summary>
    Private Shared Function ConvertAllmontToStr(ByVal value As Double) As String
        Return Support.AmountToTextConverter.Invoke(value)
    End Function
End Class
