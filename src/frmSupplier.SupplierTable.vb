' Loads the supplier list from the database and appends one row filled with each column's Default
' value. The column names, mapping names and defaults all come from SupplierTableColumnStruct, and
' DBManager runs the query. The result is kept in _supplierTable.
Imports BelriRia.AppGlobal

Partial Public Class frmSupplier
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The query has no WHERE clause, so every supplier is returned whichever mode is used. The
    ''' appended default row is always added at the end.
    ''' </summary>
    Private Function LoadSuppliers(Optional ByVal blnIsSearch As Boolean = False, Optional ByVal intSearchForItem As Long = 0) As DataTable
        Dim myDataTable As DataTable
        Dim strSQLstring As String
        Dim myColumns() As String
        Dim myColumnsName() As String

        ' The default query selects the ten columns from ID through Email, in this order.
        strSQLstring = "SELECT " &
                            SupplierTableColumnStruct(SupIDCol).ColumnName &
                            ", " &
                            SupplierTableColumnStruct(SupNameCol).ColumnName &
                            ", " &
                            SupplierTableColumnStruct(SupAddressCol).ColumnName &
                            ", " &
                            SupplierTableColumnStruct(SupAddress2Col).ColumnName &
                            ", " &
                            SupplierTableColumnStruct(SupAddress3Col).ColumnName &
                            ", " &
                            SupplierTableColumnStruct(SupPhoneCol).ColumnName &
                            ", " &
                            SupplierTableColumnStruct(SupFaxCol).ColumnName &
                            ", " &
                            SupplierTableColumnStruct(SupContactCol).ColumnName &
                            ", " &
                            SupplierTableColumnStruct(SupMobileCol).ColumnName &
                            ", " &
                            SupplierTableColumnStruct(SupEmailCol).ColumnName &
                            " FROM " & SupplierTable

        ' Search mode replaces that query with three columns. ID and name are aliased to their
        ' Mapping names, and the three address parts are joined with spaces by an SQL "&"
        ' expression that has no alias.
        If blnIsSearch Then
            ' Both arrays get two entries, pairing the NameForID and NameForAddress ColumnName
            ' with its Mapping for DBManager.
            ReDim myColumns(0 To 1)
            ReDim myColumnsName(0 To 1)
            myColumns(0) = SupplierTableColumnStruct(NameForID).ColumnName
            myColumnsName(0) = SupplierTableColumnStruct(NameForID).Mapping
            myColumns(1) = SupplierTableColumnStruct(NameForAddress).ColumnName
            myColumnsName(1) = SupplierTableColumnStruct(NameForAddress).Mapping

            strSQLstring = "SELECT " & SupplierTableColumnStruct(SupIDCol).ColumnName & " AS " & myColumnsName(0) &
                ", " & SupplierTableColumnStruct(SupNameCol).ColumnName & " AS " & myColumnsName(1) &
                ", " & SupplierTableColumnStruct(SupAddressCol).ColumnName & " & ' ' & " & SupplierTableColumnStruct(SupAddress2Col).ColumnName & " & ' ' & " & SupplierTableColumnStruct(SupAddress3Col).ColumnName &
                        " FROM " & SupplierTable

            myDataTable = DBManager.GetDataTable(strSQLstring, myColumns, myColumnsName, "N")
        Else
            myDataTable = DBManager.GetDataTable(strSQLstring)
        End If

        Dim myNewRows As DataRow
        ' NewRow only builds a row with this table's schema. The row is not part of the table
        ' until InsertAt adds it.
        myNewRows = myDataTable.NewRow

        ' Each field is set by its Mapping name when the returned table has a column of that
        ' name.
        For i As Integer = SupIDCol To SupEmailCol
            If myDataTable.Columns.Contains(SupplierTableColumnStruct(i).Mapping) Then myNewRows(SupplierTableColumnStruct(i).Mapping) = SupplierTableColumnStruct(i).Default
        Next

        ' Inserting at Rows.Count puts the default row last: with 5 suppliers it lands at index 5.
        myDataTable.Rows.InsertAt(myNewRows, myDataTable.Rows.Count)
        _supplierTable = myDataTable
        Return _supplierTable
    End Function

End Class
