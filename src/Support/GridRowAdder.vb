Namespace Global.Support
Friend NotInheritable Class GridRowAdder
    ''' <summary>
    ''' Adds a row holding the values to the collection; gives the new row's index.
    ''' </summary>
    Friend Shared Function Invoke(ByVal rows As DataGridViewRowCollection, ByVal values As Object()) As Integer
        Return rows.Add(values)
    End Function
End Class
End Namespace
