Imports System.Data.SqlClient
Imports Support

Partial Public Class frmCustomer
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds the customer price query in the shared DatabaseModule.SqlText, runs it, and copies
    ''' eleven fields per row into a new table that is both stored in _customerTable and returned.
    ''' IsRead False lists everything; IsRead True with PID 0 filters by the search box; IsRead True
    ''' with any other PID selects that one customer.
    ''' </summary>
    Private Function GetDataTabe(Optional ByVal IsRead As Boolean = False, Optional ByVal PID As Long = 0) As DataTable
        ' Because the WHERE tests CustomerPrice and Product columns, a customer with no price row
        ' has NULLs there and fails those tests, so it is dropped even though the joins are outer.
        DatabaseModule.SqlText = "SELECT  CustomerPrice.CustomerPriceID,Customer.customerid, Customer.customerid as customerpriceID ," & _
                    " Unit.unitId,  Unit.unitname,  CustomerPrice.CustomerPrice, " & _
                    " Units.unitName as DisplayUnitName,  CustomerPrice.unitContent,  CustomerPrice.fromqty, " & _
                    " CustomerPrice.Toqty,  CustomerPrice.ManualAmount,Product.ProductID," & _
                    " Product.ProductName, Product.ManualAddingProductNamer, Product.ManualQtyProductNama, CustomerPrice.IsDeleted FROM Customer " & _
                    "LEFT OUTER JOIN CustomerPrice  ON Customer.customerid = CustomerPrice.customerid  LEFT OUTER JOIN Unit  " & _
                    "AS Units  ON CustomerPrice.displayUnit = Units.unitId LEFT OUTER JOIN Product  ON CustomerPrice.productID = Product.ProductID LEFT OUTER JOIN Unit " & _
                    " ON CustomerPrice.unitId = Unit.unitId where (Product.IsDiscontinued IS NULL OR Product.IsDiscontinued <>1) AND CustomerPrice.IsDeleted<>1 AND Product.IsDeleted<>1"
        Dim rowCount As Long
        If IsRead Then
            If PID = 0 Then
                ' Doubling single quotes keeps typed quotes inside the SQL string literals, so
                ' O'Neil is sent as O''Neil.
                Dim searchText As String = Replace(txtSearch.Text, "'", "''")
                ' The same search text is placed between fourteen stored fragments, so the shape
                ' of the search filter is held in StringTable2, not here.
                DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(66716) & searchText & _
                    StringTable2.GetString(28785) & searchText & _
                    StringTable2.GetString(28848) & searchText & _
                    StringTable2.GetString(66777) & searchText & _
                    StringTable2.GetString(37719) & searchText & _
                    StringTable2.GetString(37819) & searchText & _
                    StringTable2.GetString(37880) & searchText & _
                    StringTable2.GetString(37933) & searchText & _
                    StringTable2.GetString(37988) & searchText & _
                    StringTable2.GetString(28968) & searchText & _
                    StringTable2.GetString(69425) & searchText & _
                    StringTable2.GetString(69472) & searchText & _
                    StringTable2.GetString(69521) & searchText & _
                    StringTable2.GetString(66842)
            Else
                ' PID is appended as a bare number, so PID 42 adds " AND Customer.customerid=42"
                ' before the stored fragment.
                DatabaseModule.SqlText = DatabaseModule.SqlText & " AND Customer.customerid=" & CStr(PID) & StringTable2.GetString(66986)
            End If
        Else
            ' PID is ignored in this branch.
            DatabaseModule.SqlText = DatabaseModule.SqlText & " ORDER BY Product.ProductID"
        End If
        ' The field names match those used for the grid columns in InitializeGridColumns. The
        ' first column is Integer and the other ten are String.
        _customerTable = New DataTable()
        _customerTable.Columns.Add(StringTable2.GetString(14184), GetType(Integer))
        _customerTable.Columns.Add(StringTable2.GetString(14163), GetType(String))
        _customerTable.Columns.Add(StringTable2.GetString(32563), GetType(String))
        _customerTable.Columns.Add(StringTable2.GetString(27406), GetType(String))
        _customerTable.Columns.Add(StringTable2.GetString(32635), GetType(String))
        _customerTable.Columns.Add(StringTable2.GetString(53461), GetType(String))
        _customerTable.Columns.Add(StringTable2.GetString(53476), GetType(String))
        _customerTable.Columns.Add(StringTable2.GetString(53512), GetType(String))
        _customerTable.Columns.Add(StringTable2.GetString(68412), GetType(String))
        _customerTable.Columns.Add(StringTable2.GetString(53590), GetType(String))
        _customerTable.Columns.Add(StringTable2.GetString(53628), GetType(String))
        ' The connection is shared through DatabaseModule and is left open after this method.
        If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
        DatabaseModule.Command = New OleDb.OleDbCommand(DatabaseModule.SqlText, DatabaseModule.Connection)
        DatabaseModule.Reader = DatabaseModule.Command.ExecuteReader()
        Try
        rowCount = 0
        ' HasRows is True whenever Read has just returned True, so every row read is added.
        While DatabaseModule.Reader.Read()
            If DatabaseModule.Reader.HasRows Then
                ' Values are passed in column order, and the table converts each to its column
                ' type, so a first field that cannot become an Integer throws here.
                _customerTable.Rows.Add(DatabaseModule.Reader(StringTable2.GetString(14184)), _
                                        DatabaseModule.Reader(StringTable2.GetString(14163)), _
                                        DatabaseModule.Reader(StringTable2.GetString(32563)), _
                                        DatabaseModule.Reader(StringTable2.GetString(27406)), _
                                        DatabaseModule.Reader(StringTable2.GetString(32635)), _
                                        DatabaseModule.Reader(StringTable2.GetString(53461)), _
                                        DatabaseModule.Reader(StringTable2.GetString(53476)), _
                                        DatabaseModule.Reader(StringTable2.GetString(53512)), _
                                        DatabaseModule.Reader(StringTable2.GetString(68412)), _
                                        DatabaseModule.Reader(StringTable2.GetString(53590)), _
                                        DatabaseModule.Reader(StringTable2.GetString(53628)))
            End If
            ' rowCount ends equal to the number of rows added.
            rowCount += 1
        End While
        Finally
            ' Runs even when Rows.Add throws, so the shared reader is closed and the command
            ' disposed.
            DatabaseModule.Reader.Close()
            DatabaseModule.Command.Dispose()
        End Try
        ' The box is cleared in every mode, so a later search call sees an empty search unless the
        ' user types again.
        txtSearch.Text = ""
        txtSearch.Focus()
        ' The count sits between two stored text fragments.
        lblRecordCount.Text = StringTable2.GetString(29531) & CStr(rowCount) & StringTable2.GetString(29550)
        Return _customerTable
    End Function
End Class
