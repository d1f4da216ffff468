Namespace Global.Support
Friend NotInheritable Class DiscountRules
    ''' <summary>
    ''' The number of rows.
    ''' </summary>
    Friend Shared Function Apply(ByVal rows As DataRowCollection) As Integer
        Return rows.Count
    End Function

    Friend Shared Function Run(ByVal rows As DataRowCollection) As Integer
        Return Apply(rows)
    End Function
End Class
End Namespace
