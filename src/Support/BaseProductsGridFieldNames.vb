Namespace Global.Support
''' <summary>
''' The field names of the product sales grid's group sum columns (amount, profit and purchase
''' price with tax) and of the field the amount sum is taken from.
''' </summary>
Friend NotInheritable Class BaseProductsGridFieldNames
    Friend Const GroupEnabled As String = "GroupEnabled"
    Friend Const GroupDueAmount As String = "GroupDueAmount"
    Friend Const GroupProductProfit As String = "GroupProductProfit"
    Friend Const GroupPriceWithVatBuy As String = "GroupPriceWithVatBuy"
End Class
End Namespace
