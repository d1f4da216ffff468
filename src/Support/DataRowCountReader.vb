Namespace Global.Support
Friend NotInheritable Class DataRowCountReader
    ''' <summary>
    ''' The number of rows.
    ''' </summary>
    Friend Shared Function Apply(ByVal rows As DataRowCollection) As Integer
        Return rows.Count
    End Function
End Class
End Namespace
