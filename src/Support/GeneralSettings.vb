Namespace Global.BelriRia
''' <summary>
''' The program's general settings that the printed bills follow: whether the buying and the
''' selling price are left off.
''' </summary>
Friend NotInheritable Class GeneralSettings
    Friend BuyingPriceHided As Boolean
    Friend SellingPriceHided As Boolean
End Class
End Namespace
