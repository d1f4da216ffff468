Imports DevExpress.XtraGrid

Partial Public Class clsDataBase
    ' The queries under the other names that the bill windows call them by: each forwards to the
    ' method that does it.

    ''' <summary>RecordCount: the number of rows the query returns.</summary>
    Public Function ExecuteCount(ByVal Sql As String) As Long
        Return RecordCount(Sql)
    End Function

    ''' <summary>CheckDuplicateID: the count that the query gives (0 for no row).</summary>
    Public Function CountRows(ByVal Sql As String) As Integer
        Return CheckDuplicateID(Sql)
    End Function

    ''' <summary>DataSetBound: fills the grid from the query; the number of rows.</summary>
    Public Function GetSingleValue_II(ByVal Sql As String, ByVal strTable As String, ByRef DGV As GridControl) As Long
        Return DataSetBound(Sql, strTable, DGV)
    End Function

    ''' <summary>DoSQL: runs the statement; True when no exception was raised.</summary>
    Public Function LoadDatafromDataBase(ByVal Sql As String) As Boolean
        Return DoSQL(Sql)
    End Function
End Class
