Namespace Global.Support
Friend NotInheritable Class currencyObject
    ''' <summary>
    ''' Shows the program's currency (RecordStore.Product.Currency) in the control. True when the
    ''' control's text changed; with force set the text is written even when it is the same.
    ''' </summary>
    Friend Shared Function ChangeCurrency(ByVal target As Control, ByVal force As Boolean) As Boolean
        Dim currency As String = If(RecordStore.Product.Currency, "")
        Dim changed As Boolean = target.Text <> currency
        If changed OrElse force Then target.Text = currency
        Return changed
    End Function
End Class
End Namespace
