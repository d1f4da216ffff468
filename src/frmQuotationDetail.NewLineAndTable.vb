' Reads key and value pairs from a database table into a two-column DataTable held in the form's
' _quotationTable field, and appends a prefilled line to the quotation grid. LoadQuotationTable
' builds its command text from stored strings, the table name and the value column name, then
' fills the table through the shared DatabaseModule.Reader, closing it in a Finally block.
' ConfirmAndSaveQuotation acts for only one item type. In quiet mode it can stop with a message
' box, and otherwise it writes stored values into grid cells and then calls CalculateTotals.
Imports System.Data.OleDb
Imports Support

Partial Public Class frmQuotationDetail
    Inherits Form

    ''' <summary>
    ''' Loads a key column and a value column of a table into the quotation table.
    ''' </summary>
    Private Function LoadQuotationTable(ByVal keyColumnName As String, _
                                        ByVal valueColumnName As String, _
                                        ByVal tableName As String) As DataTable
        Dim rowCount As Long
        Dim command As OleDbCommand
        Dim selectString As String = StringTable2.GetString(182) & tableName & StringTable2.GetString(211) & valueColumnName
        ' The field is replaced on every call, so the returned table is the same object as
        ' _quotationTable, and any earlier reference keeps the old table.
        _quotationTable = New DataTable()

        ' The key column is typed Integer and the value column String, so each reader value must
        ' convert to these types when its row is added.
        _quotationTable.Columns.Add(keyColumnName, GetType(Integer))
        _quotationTable.Columns.Add(valueColumnName, GetType(String))
        Dim values() As Object

        ' The shared connection is opened only when its state equals the stored value; otherwise
        ' it is used as it is.
        If CInt(DatabaseModule.Connection.State) = ResourceReader.ReadInt32(99992) Then
            DatabaseModule.Connection.Open()
        End If
        command = New OleDbCommand(selectString, DatabaseModule.Connection)
        DatabaseModule.Reader = command.ExecuteReader()
        Try
        rowCount = ResourceReader.ReadInt32(99996)
        While DatabaseModule.Reader.Read()

            If DatabaseModule.Reader.HasRows Then
                Dim rows As DataRowCollection = _quotationTable.Rows
                ' DataRowCollection.Add(Object()) fills columns by position, so the two stored
                ' indices below decide which column gets the key and which gets the value.
                values = New Object(ResourceReader.ReadInt32(100000) - 1) {}

                values(ResourceReader.ReadInt32(100004)) = DatabaseModule.Reader(keyColumnName)
                values(ResourceReader.ReadInt32(100008)) = DatabaseModule.Reader(valueColumnName)

                rows.Add(values)
            End If

            rowCount += ResourceReader.ReadInt32(100012)
        End While

        Finally
        ' Closing the shared reader here, even when adding a row throws, keeps an open reader from
        ' blocking later commands on the shared connection.
        DatabaseModule.Reader.Close()
        command.Dispose()
        End Try

        Return _quotationTable
    End Function

    ''' <summary>
    ''' Adds a prefilled line to the quotation grid for the given item type.
    ''' </summary>
    Private Sub ConfirmAndSaveQuotation(ByVal itemType As String)
        ' Any other item type leaves the grid unchanged.
        If itemType = StringTable2.GetString(109562) Then
            If AppFlags.IsQuietMode Then
                ' The row-count test becomes 1 or 0 and is compared with a stored value. On a
                ' match, a message is shown and no line is added.
                If If(dgvQuotationItems.RowCount < ResourceReader.ReadInt32(100024), 1, 0) = ResourceReader.ReadInt32(100028) Then
                    MessageBox.Show(StringTable2.GetString(124311), StringTable2.GetString(3923), CType(ResourceReader.ReadInt32(100032), MessageBoxButtons), CType(ResourceReader.ReadInt32(100036), MessageBoxIcon))
                    Exit Sub
                End If
            End If

            ' Each following line reaches a row counted back from Rows.Count by a stored offset
            ' and sets one cell, the last of them to an empty string.
            dgvQuotationItems.Rows.Add()
            dgvQuotationItems.Rows(dgvQuotationItems.Rows.Count - ResourceReader.ReadInt32(100040)).Cells(ResourceReader.ReadInt32(100044)).Value = StringTable2.GetString(124548)
            dgvQuotationItems.Rows(dgvQuotationItems.Rows.Count - ResourceReader.ReadInt32(100048)).Cells(ResourceReader.ReadInt32(100052)).Value = ResourceReader.ReadDouble(100056)
            dgvQuotationItems.Rows(dgvQuotationItems.Rows.Count - ResourceReader.ReadInt32(100064)).Cells(ResourceReader.ReadInt32(100068)).Value = ResourceReader.ReadDouble(100072)
            dgvQuotationItems.Rows(dgvQuotationItems.Rows.Count - ResourceReader.ReadInt32(100080)).Cells(ResourceReader.ReadInt32(100084)).Value = ResourceReader.ReadDouble(100088)
            dgvQuotationItems.Rows(dgvQuotationItems.Rows.Count - ResourceReader.ReadInt32(100096)).Cells(ResourceReader.ReadInt32(100100)).Value = ResourceReader.ReadDouble(100104)
            dgvQuotationItems.Rows(dgvQuotationItems.Rows.Count - ResourceReader.ReadInt32(100112)).Cells(ResourceReader.ReadInt32(100116)).Value = ResourceReader.ReadDouble(100120)
            dgvQuotationItems.Rows(dgvQuotationItems.Rows.Count - ResourceReader.ReadInt32(100128)).Cells(ResourceReader.ReadInt32(100132)).Value = ResourceReader.ReadDouble(100136)
            dgvQuotationItems.Rows(dgvQuotationItems.Rows.Count - ResourceReader.ReadInt32(100144)).Cells(ResourceReader.ReadInt32(100148)).Value = ""
            ' Totals are recomputed only after all the cells are set, so they include the new
            ' values.
            CalculateTotals()
        End If
    End Sub

End Class
