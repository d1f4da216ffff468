' Wraps OleDb access for the forms: grid-binding helpers fill a DevExpress GridControl, scalar
' helpers return counts, maxima and next keys, and DoSQL, SetData and GetTable run statements with
' positional parameters. Every method works through the shared Connection, Command, Adapter,
' DataSet and Reader in DatabaseModule. Each call replaces whichever of those it uses, so calls
' must not overlap. Some methods close the connection when they finish, while others leave it open
' for the next call. Each method opens the connection first if it is closed.
Imports DevExpress.XtraGrid
Imports Support

Public Class clsDataBase
    ''' <summary>DataSetBound under the name the cash list's bill browse calls it by.</summary>
    Public Function SearchByDateBill_WithOBJ(ByVal Sql As String, ByVal strTable As String, ByRef DGV As GridControl) As Long
        Return DataSetBound(Sql, strTable, DGV)
    End Function
    ''' <summary>DataSetBound under the name the product window calls it by.</summary>
    Public Function FillGrid(ByVal Sql As String, ByVal strTable As String, ByRef DGV As GridControl) As Long
        Return DataSetBound(Sql, strTable, DGV)
    End Function
    ''' <summary>
    ''' Runs the query through a new adapter and fills a new DataSet under strTable. It binds that
    ''' table to the grid and returns its row count. Errors are shown in a message box and give 0,
    ''' so a failed query and an empty result return the same value.
    ''' </summary>
    Public Function DataSetBound(ByVal Sql As String, ByVal strTable As String, ByRef DGV As GridControl) As Long

        Try
            If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
            DatabaseModule.Adapter = New OleDb.OleDbDataAdapter(Sql, DatabaseModule.Connection)
            DatabaseModule.DataSet = New DataSet
            DatabaseModule.DataSet.Clear()
            ' The DataSet is new and holds only this table, so Tables(0) below is the same table
            ' as Tables(strTable).
            DatabaseModule.Adapter.Fill(DatabaseModule.DataSet, strTable)
            DGV.DataSource = DatabaseModule.DataSet.Tables(strTable)
            DatabaseModule.Adapter.Dispose()
            DatabaseModule.DataSet.Dispose()
            ' The connection is closed here even if it was already open before the call.
            DatabaseModule.Connection.Close()
            Return DatabaseModule.DataSet.Tables(0).Rows.Count
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Same result as DataSetBound, but it loads the rows from a data reader into a local DataTable
    ''' and does not use the shared adapter or DataSet.
    ''' </summary>
    Public Function DataReaderBound(ByVal Sql As String, ByVal strTable As String, ByRef DGV As GridControl) As Long
        Try
            If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
            DatabaseModule.Command = New OleDb.OleDbCommand(Sql, DatabaseModule.Connection)
            Dim dr As OleDb.OleDbDataReader = DatabaseModule.Command.ExecuteReader
            Dim dt As New DataTable
            ' The Using block closes the reader once Load has read every row, before the
            ' connection is closed below.
            Using dr
                dt.Load(dr)
            End Using
            DGV.DataSource = dt
            dt.Dispose()
            DatabaseModule.Connection.Close()
            Return dt.Rows.Count
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Runs a non-query with positional values. It returns True only when execution raises no
    ''' exception, so a statement that affects zero rows still returns True.
    ''' </summary>
    Public Function DoSQL(ByVal Sql As String, ByVal ParamArray values() As Object) As Boolean
        Dim result As Boolean = False
        DatabaseModule.Command = New OleDb.OleDbCommand
        ' This open is outside the Try, so a failure to open reaches the caller instead of the
        ' message box.
        If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
        Try
            DatabaseModule.Command.Connection = DatabaseModule.Connection
            DatabaseModule.Command.CommandType = CommandType.Text
            DatabaseModule.Command.CommandText = Sql
            AddValues(DatabaseModule.Command, values)
            DatabaseModule.Command.ExecuteNonQuery
            DatabaseModule.Command.Dispose()
            result = True
        Catch ex As Exception
            MsgBox("Lỗi: " & ex.Message, MsgBoxStyle.DefaultButton1 + MsgBoxStyle.ApplicationModal + MsgBoxStyle.Critical, "Xác nhận")
        End Try
        Return result
    End Function
    ''' <summary>
    ''' Returns the next key after the scalar the query gives. A DBNull result, such as Max over an
    ''' empty table, gives 1, and a result of 7 gives 8.
    ''' </summary>
    Public Function SetupNewPK(ByVal Sql As String) As Long
        If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
        DatabaseModule.Command = New OleDb.OleDbCommand(Sql, DatabaseModule.Connection)
        If IsDBNull(DatabaseModule.Command.ExecuteScalar) Then
            Return 1
        Else
            ' The query is executed a second time here to read the value that is incremented.
            Return CLng(DatabaseModule.Command.ExecuteScalar + 1)
        End If
    End Function
    ''' <summary>
    ''' CBool of the first cell: a non-zero count gives True, and a zero or no row gives False. The
    ''' connection is left open.
    ''' </summary>
    Public Function DuplicateName(ByVal Sql As String) As Boolean
        If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
        DatabaseModule.Command = New OleDb.OleDbCommand(Sql, DatabaseModule.Connection)
        Return CBool(DatabaseModule.Command.ExecuteScalar)
    End Function
    ''' <summary>
    ''' CInt of the first cell. A query that returns no row gives Nothing, which converts to 0.
    ''' </summary>
    Public Function CheckDuplicateID(ByVal Sql As String) As Integer
        If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
        DatabaseModule.Command = New OleDb.OleDbCommand(Sql, DatabaseModule.Connection)
        Return CInt(DatabaseModule.Command.ExecuteScalar)
    End Function
    ''' <summary>
    ''' Same steps as SetupNewPK: a DBNull result gives 1, otherwise the scalar plus one.
    ''' </summary>
    Public Function SetupAutoID(ByVal Sql As String) As Long
        If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
        DatabaseModule.Command = New OleDb.OleDbCommand(Sql, DatabaseModule.Connection)
        If IsDBNull(DatabaseModule.Command.ExecuteScalar) Then
            Return 1
        Else
            Return CLng(DatabaseModule.Command.ExecuteScalar + 1)
        End If
    End Function
    ''' <summary>RecordCount under the names the received list and the customer window call it by.</summary>

    Public Function GetRowCount(ByVal Sql As String) As Long
        Return RecordCount(Sql)
    End Function
    Public Function RunCount(ByVal Sql As String) As Long
        Return RecordCount(Sql)
    End Function
    ''' <summary>
    ''' Counts rows by fetching them all into a table named "TBL". A query such as Select Count(*)
    ''' therefore returns 1, not the count it computes.
    ''' </summary>
    Public Function RecordCount(ByVal Sql As String) As Long
        Try
            If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
            DatabaseModule.Adapter = New OleDb.OleDbDataAdapter(Sql, DatabaseModule.Connection)
            DatabaseModule.DataSet = New DataSet
            DatabaseModule.Adapter.Fill(DatabaseModule.DataSet, "TBL")
            DatabaseModule.Adapter.Dispose()
            DatabaseModule.DataSet.Dispose()
            DatabaseModule.Connection.Close()
            Return DatabaseModule.DataSet.Tables("TBL").Rows.Count
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' The scalar as a Long, with no increment. DBNull and errors both give 0.
    ''' </summary>
    Public Function GetMaxPK(ByVal Sql As String) As Long
        Try
            If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
            DatabaseModule.Command = New OleDb.OleDbCommand(Sql, DatabaseModule.Connection)
            If IsDBNull(DatabaseModule.Command.ExecuteScalar) Then
                Return 0
            Else
                Return CLng(DatabaseModule.Command.ExecuteScalar)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' The scalar as text. DBNull and errors both give an empty string.
    ''' </summary>
    Public Function GetMaxID(ByVal Sql As String) As String
        Try
            If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
            DatabaseModule.Command = New OleDb.OleDbCommand(Sql, DatabaseModule.Connection)
            If IsDBNull(DatabaseModule.Command.ExecuteScalar) Then
                Return ""
            Else
                Return CStr(DatabaseModule.Command.ExecuteScalar)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Fills an unnamed table and returns the first cell of the first row as a Long.
    ''' </summary>
    Public Function GetPrimaryKey(ByVal Sql As String) As Long
        Try
            If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
            DatabaseModule.Adapter = New OleDb.OleDbDataAdapter(Sql, DatabaseModule.Connection)
            DatabaseModule.DataSet = New DataSet
            DatabaseModule.Adapter.Fill(DatabaseModule.DataSet)
            DatabaseModule.Adapter.Dispose()
            DatabaseModule.DataSet.Dispose()
            DatabaseModule.Connection.Close()
            ' A query that returns no row throws an exception here, which the Catch turns into a
            ' message and 0.
            Return CLng(DatabaseModule.DataSet.Tables(0).Rows(0).Item(0))
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Copies five named columns from each row of the query into a new typed DataTable. The
    ''' connection is left open when it returns.
    ''' </summary>
    Public Function SetupFormatNew(ByVal Sql As String, ByVal sPrefix As String, ByVal sMinus As String, ByVal sYear As String, ByVal sLength As String, ByVal sMonth As String) As DataTable
        Dim iCount As Long
        Dim dt As New DataTable
        dt.Columns.Add("dtI_IDNumber", GetType(String))
        dt.Columns.Add("dtC_Prefix", GetType(Boolean))
        dt.Columns.Add("dtC_Minus", GetType(Boolean))
        dt.Columns.Add("dtC_Year", GetType(Integer))
        dt.Columns.Add("dtC_Length", GetType(Boolean))
        If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
        DatabaseModule.Command = New OleDb.OleDbCommand(Sql, DatabaseModule.Connection)
        DatabaseModule.Command.Connection = DatabaseModule.Connection
        DatabaseModule.Command.CommandText = Sql
        DatabaseModule.Reader = DatabaseModule.Command.ExecuteReader
        Try
        iCount = 1
        If DatabaseModule.Reader.HasRows Then
            While DatabaseModule.Reader.Read
                ' Values are placed by position, so the value of column sPrefix goes into
                ' dtI_IDNumber, sMinus into dtC_Prefix, and so on. The DataTable converts each
                ' value to its column's type, and a value that can't be converted throws.
                dt.Rows.Add(DatabaseModule.Reader.Item(sPrefix), DatabaseModule.Reader.Item(sMinus), DatabaseModule.Reader.Item(sYear), DatabaseModule.Reader.Item(sLength), DatabaseModule.Reader.Item(sMonth))
            End While
            iCount = iCount + 1
        End If
        Finally
        ' Finally closes the shared reader even if adding a row throws, so the next command on
        ' this connection can execute.
        DatabaseModule.Reader.Close()
        End Try
        SetupFormatNew = dt
    End Function
    ''' <summary>
    ''' Same as SetupFormatNew with four columns and no month value.
    ''' </summary>
    Public Function SetupFormat(ByVal Sql As String, ByVal sPrefix As String, ByVal sMinus As String, ByVal sYear As String, ByVal sLength As String) As DataTable
        Dim iCount As Long
        Dim dt As New DataTable
        dt.Columns.Add("dtI_IDNumber", GetType(String))
        dt.Columns.Add("dtC_Prefix", GetType(Boolean))
        dt.Columns.Add("dtC_Minus", GetType(Boolean))
        dt.Columns.Add("dtC_Year", GetType(Integer))
        If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
        DatabaseModule.Command = New OleDb.OleDbCommand(Sql, DatabaseModule.Connection)
        DatabaseModule.Command.Connection = DatabaseModule.Connection
        DatabaseModule.Command.CommandText = Sql
        DatabaseModule.Reader = DatabaseModule.Command.ExecuteReader
        Try
        iCount = 1
        If DatabaseModule.Reader.HasRows Then
            While DatabaseModule.Reader.Read
                dt.Rows.Add(DatabaseModule.Reader.Item(sPrefix), DatabaseModule.Reader.Item(sMinus), DatabaseModule.Reader.Item(sYear), DatabaseModule.Reader.Item(sLength))
            End While
            iCount = iCount + 1
        End If
        Finally
        DatabaseModule.Reader.Close()
        End Try
        SetupFormat = dt
    End Function

    ''' <summary>
    ''' Returns the key of the row whose strFieldName equals str. If there is no such row, it
    ''' inserts one with the next key and returns that key. It returns 0 for empty input or a failed
    ''' insert. strTable and the field names are placed into the SQL text unchanged.
    ''' </summary>
    Public Function PKControl(ByVal str As String, ByVal strTable As String, ByVal strFieldName As String, Optional ByVal strFieldPK As String = Nothing) As Integer
        If str IsNot Nothing Then str = str.Replace("'", "")
        ' Apostrophes are removed first, so input made only of apostrophes also returns 0.
        If str = "" Or str Is Nothing Or IsDBNull(str) Then Return 0
        Dim ID As Integer
        Dim NewID As Integer
        Dim sql As String = "Select * From " & strTable & " Where " & strFieldName & " = ?"
        If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
        Dim cmdCheck As OleDb.OleDbCommand = New OleDb.OleDbCommand(sql, DatabaseModule.Connection)
        cmdCheck.Parameters.Add("@Name", OleDb.OleDbType.VarChar).Value = str
        ' ExecuteScalar gives the first column of the first matching row, or Nothing when there is
        ' no match. CInt turns Nothing into 0, which is the not-found case.
        ID = CInt(cmdCheck.ExecuteScalar)
        cmdCheck.Parameters.Clear()
        If ID = 0 Then
            sql = "Select Max(" & strFieldPK & ") From " & strTable
            If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
            cmdCheck = New OleDb.OleDbCommand(sql, DatabaseModule.Connection)
            Dim maxPK As Object = cmdCheck.ExecuteScalar
            ' A Max of 41 gives NewID 42. An empty table gives DBNull, so the first key is 1.
            NewID = If(maxPK Is Nothing OrElse IsDBNull(maxPK), 1, CInt(maxPK) + 1)
            ' If the insert throws, the message is shown and 0 is returned.
            Try
                Using con As New OleDb.OleDbCommand
                    con.Connection = DatabaseModule.Connection
                    con.CommandType = CommandType.Text
                    ' The first parameter fills strFieldName and the second fills strFieldPK,
                    ' because OleDb binds ? by position.
                    con.CommandText = "Insert Into " & strTable & " (" & strFieldName & ", " & strFieldPK & ") Values (?, ?)"
                    con.Parameters.Add("@Name", OleDb.OleDbType.VarChar).Value = str
                    con.Parameters.Add("@ID", OleDb.OleDbType.Integer).Value = NewID
                    con.ExecuteNonQuery
                    con.Parameters.Clear()
                End Using
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                NewID = 0
            End Try
        Else
            NewID = ID
        End If
        ' Disposes whichever check command was created last. The connection is left open.
        cmdCheck.Dispose()
        Return NewID
    End Function
    ''' <summary>
    ''' CBool of the first cell, the same as DuplicateName: a zero or no row gives False.
    ''' </summary>
    Public Function CheckAutoMonth(ByVal Sql As String) As Boolean
        If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
        DatabaseModule.Command = New OleDb.OleDbCommand(Sql, DatabaseModule.Connection)
        Return CBool(DatabaseModule.Command.ExecuteScalar)
    End Function
    ''' <summary>
    ''' The first column of the first row that the query gives (Nothing when it gives no row).
    ''' </summary>
    Public Function ExecuteScalarSQL(ByVal Sql As String) As Object
        ' The connection is left open after the call.
        If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
        DatabaseModule.Command = New OleDb.OleDbCommand(Sql, DatabaseModule.Connection)
        Return DatabaseModule.Command.ExecuteScalar
    End Function
    ''' <summary>
    ''' Runs the named stored procedure with its values as parameters, in order; True when no
    ''' exception was raised.
    ''' </summary>
    Public Function SetData(ByVal strProcedure As String, ByVal ParamArray values() As Object) As Boolean
        ' One placeholder is added per value, so three values give "EXEC name ?, ?, ?". With no
        ' values the text is just EXEC and the name.
        Return DoSQL("EXEC " & strProcedure & " " & String.Join(", ", values.Select(Function(value) "?")), values)
    End Function
    ''' <summary>
    ''' The rows that the query gives, its values passed as parameters in order.
    ''' </summary>
    Public Function GetTable(ByVal Sql As String, ByVal ParamArray values() As Object) As DataTable
        ' Parameters are added before the reader executes. The connection is left open after the
        ' table is loaded.
        If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
        DatabaseModule.Command = New OleDb.OleDbCommand(Sql, DatabaseModule.Connection)
        AddValues(DatabaseModule.Command, values)
        Dim table As New DataTable
        Using reader As OleDb.OleDbDataReader = DatabaseModule.Command.ExecuteReader
            table.Load(reader)
        End Using
        Return table
    End Function
    ''' <summary>
    ''' OleDb ignores parameter names and binds in order, so values must match the order of the ?
    ''' marks in the SQL.
    ''' </summary>
    Private Shared Sub AddValues(ByVal command As OleDb.OleDbCommand, ByVal values() As Object)
        For Each value As Object In values
            command.Parameters.AddWithValue("?", value)
        Next
    End Sub
End Class
