Namespace Global.Support
Friend NotInheritable Class DataColumnAdder
    ''' <summary>
    ''' Adds a column of the name and type and gives it back.
    ''' </summary>
    Friend Shared Function Invoke(ByVal columns As DataColumnCollection, ByVal name As String, ByVal type As Type) As DataColumn
        Return columns.Add(name, type)
    End Function
End Class
End Namespace
