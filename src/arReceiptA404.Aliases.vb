Partial Public Class arReceiptA404
    ''' <summary>
    ''' The amount in words that the receipt prints, under the name its code calls it by.
    ''' </summary>
    Private Function AmountInWords(ByVal value As Double) As String
        Return Support.AmountToTextConverter.Invoke(value)
    End Function
End Class
