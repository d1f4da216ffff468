Partial Public Class arReceiptA407
    ''' <summary>
    ''' The amount in words that the receipt prints, under the name its code calls it by.
    ''' </summary>
    Private Function NumeroALetras(ByVal value As Double) As String
        Return Support.AmountToTextConverter.Invoke(value)
    End Function
End Class
