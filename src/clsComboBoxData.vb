' Fills Windows Forms combo boxes from an OLE DB database and reads keys back, using the
' connection, command, reader, adapter and dataset shared through DatabaseModule. PopulateComboBox
' and ComboBoxBind load rows into a DataTable and bind it. UpdateComboBox copies one field of a
' query's first row into the box text. PKComboBox turns the box text into a key, adding a row when
' none matches. FillComboBox and FillCmbMaster only forward. The working methods open the shared
' connection when closed, but only PopulateComboBox closes it again.
Imports Support

Public Class clsComboBoxData

    ''' <summary>PopulateComboBox under the name the cash window calls it by.</summary>
    Public Sub FillComboBox(ByRef cmbCtrl As ComboBox, ByVal strTable As String, ByVal strFieldName As String, Optional ByVal strFieldPK As String = Nothing)
        PopulateComboBox(cmbCtrl, strTable, strFieldName, strFieldPK)
    End Sub

    Public Sub PopulateComboBox(ByRef cmbCtrl As ComboBox, ByVal strTable As String, ByVal strFieldName As String, Optional ByVal strFieldPK As String = Nothing)
        Dim myDatatable As DataTable
        Dim sql As String
        Try
            ' The connection is shared, so it is opened only when closed; the Finally block below
            ' closes it even if a caller had it open.
            If DatabaseModule.Connection.State = ConnectionState.Closed Then
                DatabaseModule.Connection.Open()
            End If

            ' The command text is assembled by plain concatenation of the table and field names
            ' passed in.
            sql = "" & strTable & "" & strFieldName
            DatabaseModule.Command = New OleDb.OleDbCommand(sql, DatabaseModule.Connection)
            DatabaseModule.Reader = DatabaseModule.Command.ExecuteReader
            myDatatable = New DataTable
            myDatatable.Load(DatabaseModule.Reader)
            ' The value and display members are set before DataSource, so the list binds with both
            ' already in place.
            cmbCtrl.ValueMember = strFieldPK
            cmbCtrl.DisplayMember = strFieldName
            cmbCtrl.DataSource = myDatatable
            With cmbCtrl
                ' DropDownList allows only listed items, and SuggestAppend with ListItems
                ' completes typed text from the bound rows, with up to 20 shown at once.
                .DropDownStyle = ComboBoxStyle.DropDownList
                .AutoCompleteMode = Windows.Forms.AutoCompleteMode.SuggestAppend
                .AutoCompleteSource = Windows.Forms.AutoCompleteSource.ListItems
                .IntegralHeight = False
                .MaxDropDownItems = 20
            End With
        Catch e As Exception
            ' Any load or binding error is shown to the user instead of being thrown, leaving the
            ' box as it was.
            MessageBox.Show(e.Message)
        Finally
            ' The reader is closed only if it exists and is still open, as an early failure may
            ' leave it unset or already closed.
            If DatabaseModule.Reader IsNot Nothing AndAlso Not DatabaseModule.Reader.IsClosed Then
                DatabaseModule.Reader.Close()
            End If
            DatabaseModule.Connection.Close()
        End Try
    End Sub

    Function PKComboBox(ByRef cmbCtrl As ComboBox, ByVal strTable As String, ByVal strFieldName As String, Optional ByVal strFieldPK As String = Nothing) As Integer
        cmbCtrl.Text = Trim(cmbCtrl.Text.Replace("", ""))
        Dim intFound As Integer
        Dim intPK As Integer
        Dim Sql As String
        Dim SqlPK As String

        If cmbCtrl.Text = "" Or cmbCtrl.Text.Length = 0 Or IsDBNull(cmbCtrl.Text) Then
            intPK = 0
        Else
            Sql = "" & strTable & "" & strFieldName & "" & "?"
            If DatabaseModule.Connection.State = ConnectionState.Closed Then
                DatabaseModule.Connection.Open()
            End If
            DatabaseModule.Command = New OleDb.OleDbCommand(Sql, DatabaseModule.Connection)
            DatabaseModule.Command.Parameters.Add("", OleDb.OleDbType.WChar).Value = cmbCtrl.Text
            ' CInt of Nothing is 0 in Visual Basic, so a lookup that returns no row takes the
            ' insert path, the same as a returned 0.
            intFound = CInt(DatabaseModule.Command.ExecuteScalar())

            If intFound = 0 Then
                SqlPK = "" & strFieldPK & "" & strTable
                If DatabaseModule.Connection.State = ConnectionState.Closed Then
                    DatabaseModule.Connection.Open()
                End If
                DatabaseModule.Command = New OleDb.OleDbCommand(SqlPK, DatabaseModule.Connection)
                ' The new key is one more than the scalar the key query returns: 41 gives 42.
                intPK = CInt(DatabaseModule.Command.ExecuteScalar() + 1)
                Try
                    Using Cmd As New OleDb.OleDbCommand
                        With Cmd
                            .Connection = DatabaseModule.Connection
                            .CommandType = CommandType.Text
                            ' The text and the new key are bound to the positional parameters in
                            ' the order added, text first.
                            .CommandText = "" & strTable & "" & strFieldName & "" & strFieldPK & ""
                            With .Parameters
                                .Add("", OleDb.OleDbType.WChar).Value = cmbCtrl.Text
                                .Add("", OleDb.OleDbType.Integer).Value = intPK
                            End With
                            .ExecuteNonQuery()
                            .Parameters.Clear()
                        End With
                    End Using
                Catch e As Exception
                    ' An insert error is shown and 0 is returned, as no entry was added.
                    MessageBox.Show(e.Message)
                    intPK = 0
                End Try
            Else
                ' A nonzero lookup result is returned unchanged as the existing key.
                intPK = intFound
            End If

            ' This disposes whichever command was last stored in DatabaseModule.Command: the
            ' lookup or the key query. The insert command is disposed by its Using block.
            DatabaseModule.Command.Dispose()
        End If

        Return intPK

    End Function

    ''' <summary>
    ''' PopulateComboBox (a table, its field and key) and UpdateComboBox (a query and its field) under
    ''' the name the product window calls both by.
    ''' </summary>
    Public Sub FillCmbMaster(ByRef cmbCtrl As ComboBox, ByVal strTable As String, ByVal strFieldName As String, ByVal strFieldPK As String)
        PopulateComboBox(cmbCtrl, strTable, strFieldName, strFieldPK)
    End Sub

    ''' <summary>
    ''' This overload takes a query instead of a table and key, so the call with three arguments
    ''' after the box comes here.
    ''' </summary>
    Public Sub FillCmbMaster(ByRef cmbCtrl As ComboBox, ByVal sql As String, ByVal strFieldName As String)
        UpdateComboBox(cmbCtrl, sql, strFieldName)
    End Sub

    Sub UpdateComboBox(ByRef cmbCtrl As ComboBox, ByVal sql As String, ByVal strFieldName As String)
        If DatabaseModule.Connection.State = ConnectionState.Closed Then
            DatabaseModule.Connection.Open()
        End If
        DatabaseModule.Adapter = New OleDb.OleDbDataAdapter(sql, DatabaseModule.Connection)
        DatabaseModule.DataSet = New DataSet
        DatabaseModule.Adapter.Fill(DatabaseModule.DataSet)
        ' Fill puts the query's first result set in Tables(0).
        Dim myDatatable As DataTable = DatabaseModule.DataSet.Tables(0)
        ' Only the first row is used; a query that matches no rows leaves the text as it was.
        If myDatatable.Rows.Count > 0 Then cmbCtrl.Text = "" & myDatatable.Rows(0)(strFieldName).ToString()
        myDatatable = Nothing

        DatabaseModule.Adapter.Dispose()
        DatabaseModule.DataSet.Dispose()
    End Sub

    ''' <summary>
    ''' Binds the combo box to the rows the query gives, showing strFieldName and keeping strFieldPK.
    ''' </summary>
    Sub ComboBoxBind(ByRef cmbCtrl As ComboBox, ByVal sql As String, ByVal strFieldName As String, Optional ByVal strFieldPK As String = Nothing)
        If DatabaseModule.Connection.State = ConnectionState.Closed Then
            DatabaseModule.Connection.Open()
        End If
        DatabaseModule.Command = New OleDb.OleDbCommand(sql, DatabaseModule.Connection)
        DatabaseModule.Reader = DatabaseModule.Command.ExecuteReader
        Dim myDatatable As New DataTable
        Try
        ' The reader is closed in Finally even if Load throws; the connection is left open for
        ' later calls.
        myDatatable.Load(DatabaseModule.Reader)
        Finally
        DatabaseModule.Reader.Close()
        End Try
        ' Without a key field, ValueMember is set to Nothing and the box shows and returns the
        ' display field only.
        cmbCtrl.ValueMember = strFieldPK
        cmbCtrl.DisplayMember = strFieldName
        cmbCtrl.DataSource = myDatatable
    End Sub

End Class
