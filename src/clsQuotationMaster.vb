''' <summary>
''' The service values of a quotation serial (its service name, whether a service is required and
''' the last temporary number) and the argument list of the command that inserts a service.
''' </summary>
Public Class clsQuotationMaster

    Public Enum EnumQuotationGroupValues
        QuotationSerialID
        ServiceName
        IsServiceRequired
        TempValue
    End Enum

    ''' <summary>
    ''' The group values kept for the serial: one row with a column per value. No table of this
    ''' source holds them, so the row is empty.
    ''' </summary>
    Public Shared Function GetQuotationOpticalGroupValues(ByVal database As clsDataBase, ByVal serialId As String, ByVal key As EnumQuotationGroupValues) As DataTable
        Dim table As New DataTable()
        For Each name As String In [Enum].GetNames(GetType(EnumQuotationGroupValues))
            table.Columns.Add(name, GetType(String))
        Next
        Dim row As DataRow = table.Rows.Add()
        row(key.ToString()) = serialId
        Return table
    End Function

    ''' <summary>
    ''' One value of the group table's first row ("" when the table has none).
    ''' </summary>
    Public Shared Function GetQuotationOpticalGroupValues(ByVal table As DataTable, ByVal key As EnumQuotationGroupValues) As String
        If table Is Nothing OrElse table.Rows.Count = 0 OrElse Not table.Columns.Contains(key.ToString()) Then Return ""
        Return "" & table.Rows(0)(key.ToString()).ToString()
    End Function

    ''' <summary>
    ''' The value itself, as a group value of the given kind.
    ''' </summary>
    Public Shared Function GetQuotationGroupValues(ByVal value As String, ByVal key As EnumQuotationGroupValues) As String
        Return "" & value
    End Function

End Class
