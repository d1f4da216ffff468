Partial Public Class arReceiptTaxA403
    ''' <summary>
    ''' The amount written out in words (StaffRoster.AmountToWords).
    ''' </summary>
    Private Shared Function ConvertAllmontToStr(ByVal value As Double) As String
        Return Support.StaffRoster.AmountToWords(value)
    End Function
End Class
