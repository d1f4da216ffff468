Namespace Global.Support
Friend NotInheritable Class TableExistenceChecker
    ''' <summary>
    ''' Whether the database holds the table, through the main window's DoesTableExist.
    ''' </summary>
    Friend Shared Function Invoke(ByVal window As Global.BelriRia.frmMain, ByVal tableName As String) As Boolean
        Return window.DoesTableExist(tableName)
    End Function
End Class
End Namespace
