Namespace Global.Support
Friend NotInheritable Class ShippingRates
    ''' <summary>
    ''' Sets the cell style's SelectionForeColor.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal style As DataGridViewCellStyle, ByVal color As Color)
        style.SelectionForeColor = color
    End Sub

    Friend Shared Sub Apply(ByVal style As DataGridViewCellStyle, ByVal color As Color)
        Invoke(style, color)
    End Sub

    Friend Shared Sub Run(ByVal style As DataGridViewCellStyle, ByVal color As Color)
        Invoke(style, color)
    End Sub
End Class
End Namespace
