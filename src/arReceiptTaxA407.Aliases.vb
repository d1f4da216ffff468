Partial Public Class arReceiptTaxA407
    ''' <summary>
    ''' Sets a field's text (TextSetter).
    ''' </summary>
    Private Shared Sub SetControlText(ByVal control As Object, ByVal text As String)
        Support.TextSetter.Invoke(control, text)
    End Sub

    ''' <summary>
    ''' The amount written out in words (AmountToTextConverter.Invoke).
    ''' </summary>
    Private Shared Function NumberToWords(ByVal value As Double) As String
        Return Support.AmountToTextConverter.Invoke(value)
    End Function
End Class
