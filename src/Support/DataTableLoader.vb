Namespace Global.Support
Friend NotInheritable Class DataTableLoader
    ''' <summary>
    ''' Loads the reader's rows into the table.
    ''' </summary>
    Friend Shared Sub Apply(ByVal table As DataTable, ByVal reader As IDataReader)
        table.Load(reader)
    End Sub
End Class
End Namespace
