Namespace Global.Support
Friend NotInheritable Class EmptyGridRowAdder
    ''' <summary>
    ''' Adds a new row to the grid's rows and gives its index.
    ''' </summary>
    Friend Shared Function Invoke(ByVal rows As DataGridViewRowCollection) As Integer
        Return rows.Add()
    End Function
End Class
End Namespace
