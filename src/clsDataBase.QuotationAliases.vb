Imports Support

Partial Public Class clsDataBase
    ' The queries under the other names that the quotation windows call them by: each forwards to
    ' the method that does it.

    ''' <summary>DuplicateName: True when the query's first value is nonzero.</summary>
    Public Function RecordExists(ByVal Sql As String) As Boolean
        Return DuplicateName(Sql)
    End Function

    ''' <summary>CheckDuplicateID: the query's first value as a number (0 for no row).</summary>
    Public Function GetIntegerValue(ByVal Sql As String) As Integer
        Return CheckDuplicateID(Sql)
    End Function

    ''' <summary>CheckDuplicateID: the count that the query gives (0 for no row).</summary>
    Public Function GetRecordCount(ByVal Sql As String) As Integer
        Return CheckDuplicateID(Sql)
    End Function

    ''' <summary>CheckDuplicateID: the count that the query gives (0 for no row).</summary>
    Public Function Exec_Count(ByVal Sql As String) As Integer
        Return CheckDuplicateID(Sql)
    End Function

    ''' <summary>DoSQL: runs the statement; True when no exception was raised.</summary>
    Public Function ExecuteQuery(ByVal Sql As String) As Boolean
        Return DoSQL(Sql)
    End Function

    ''' <summary>DoSQL: runs the statement; True when no exception was raised.</summary>
    Public Function RunSQL(ByVal Sql As String) As Boolean
        Return DoSQL(Sql)
    End Function
End Class
