Namespace Global.Support
Friend NotInheritable Class PasswordPolicy
    ''' <summary>
    ''' Loads the reader's rows into the table.
    ''' </summary>
    Friend Shared Sub Apply(ByVal table As DataTable, ByVal reader As IDataReader)
        table.Load(reader)
    End Sub

    Friend Shared Sub Run(ByVal table As DataTable, ByVal reader As IDataReader)
        Apply(table, reader)
    End Sub
End Class
End Namespace
