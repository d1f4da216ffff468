Namespace Global.Support
Friend NotInheritable Class DataRowAdder
    ''' <summary>
    ''' Adds a row holding the values, in column order, and gives it back.
    ''' </summary>
    Friend Shared Function Invoke(ByVal rows As DataRowCollection, ByVal values As Object()) As DataRow
        Return rows.Add(values)
    End Function
End Class
End Namespace
