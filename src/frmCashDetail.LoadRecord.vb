' Loads one saved cash record and its detail lines from the database into this form's controls. A
' header query, built from _savedId and RecordStore.Product.Id, fills a DataSet through the shared
' DatabaseModule adapter, and its first row is copied into text boxes, radio buttons, check boxes
' and combos. A second query fills DatabaseModule.Table with the detail lines, which are copied
' cell by cell into grdCashDetail before CalculateCashDetail runs. DatabaseModule's SqlText,
' Adapter, DataSet and Table are overwritten on each call, so other code must not rely on their
' earlier contents.
Imports System.Data.OleDb
Imports Support

Partial Public Class frmCashDetail
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs top to bottom under one Try, so the first failing conversion or missing column stops
    ''' the load, and controls filled before that point keep their new values.
    ''' </summary>
    Public Sub RecordToScreen()
        Dim drCashDetail As DataTableReader
        Dim intRow As Integer

        ' Cash record
        DatabaseModule.SqlText = StringTable2.GetString(14404) & CStr(_savedId) & StringTable2.GetString(17016) & CStr(RecordStore.Product.Id) & StringTable2.GetString(17051)

        Try
            Dim dtCash As DataTable

            ' Opens the shared connection only when its state equals a value read from the
            ' resource reader, so an already usable connection is reused rather than opened twice.
            If DatabaseModule.Connection.State = ResourceReader.ReadInt32(10196) Then
                DatabaseModule.Connection.Open()
            End If
            DatabaseModule.Adapter = New OleDbDataAdapter(DatabaseModule.SqlText, DatabaseModule.Connection)
            DatabaseModule.DataSet = New DataSet()
            DatabaseModule.Adapter.Fill(DatabaseModule.DataSet)
            ' Every header value below is read from a single row of this table, picked by
            ' resource-read indexes, so an empty result fails at the first field.
            dtCash = DatabaseModule.DataSet.Tables(ResourceReader.ReadInt32(10200))

            txtCashNumber.Text = "" & dtCash.Rows(ResourceReader.ReadInt32(10204)).Item(StringTable2.GetString(17092)).ToString
            ' Tag keeps the value as loaded, so later code can compare it with what the user
            ' types.
            txtCashNumber.Tag = txtCashNumber.Text
            txtCurrencyRate.Text = "" & dtCash.Rows(ResourceReader.ReadInt32(10208)).Item(StringTable2.GetString(14163)).ToString
            ' Tag holds a Double parsed from a different column than the Text above, and CDbl
            ' throws on a non-numeric value, which ends up in the Catch.
            txtCurrencyRate.Tag = CDbl(dtCash.Rows(ResourceReader.ReadInt32(10212)).Item(StringTable2.GetString(17111)).ToString)
            txtCashDescription.Text = "" & dtCash.Rows(ResourceReader.ReadInt32(10216)).Item(StringTable2.GetString(17132)).ToString
            txtCashComments.Text = "" & dtCash.Rows(ResourceReader.ReadInt32(10220)).Item(StringTable2.GetString(17147)).ToString
            txtCashReference.Text = dtCash.Rows(ResourceReader.ReadInt32(10224)).Item(StringTable2.GetString(17178)).ToString
            ' CDate parses the column's text form, so the value must be a date string the current
            ' culture accepts.
            dtpCashDate.Value = CDate(dtCash.Rows(ResourceReader.ReadInt32(10228)).Item(StringTable2.GetString(17201)).ToString)

            ' Customer or supplier
            If CDbl(dtCash.Rows(ResourceReader.ReadInt32(10232)).Item(StringTable2.GetString(17224)).ToString) = ResourceReader.ReadDouble(10236) Then
                rbtCustomer.Checked = ResourceReader.ReadInt32(10244) <> 0
                rbtSupplier.Checked = ResourceReader.ReadInt32(10248) <> 0
            Else
                rbtCustomer.Checked = ResourceReader.ReadInt32(10252) <> 0
                rbtSupplier.Checked = ResourceReader.ReadInt32(10256) <> 0
            End If

            ' CBool on a null column throws, so this flag column must always be filled.
            If CBool(dtCash.Rows(ResourceReader.ReadInt32(10260)).Item(StringTable2.GetString(17249))) Then
                chkCashClosed.Checked = ResourceReader.ReadInt32(10264) <> 0
            Else
                chkCashClosed.Checked = ResourceReader.ReadInt32(10268) <> 0
            End If

            txtCashPeriod.Text = dtCash.Rows(ResourceReader.ReadInt32(10272)).Item(StringTable2.GetString(17276)).ToString

            If CBool(dtCash.Rows(ResourceReader.ReadInt32(10276)).Item(StringTable2.GetString(17289))) Then
                chkCashPrinted.Checked = ResourceReader.ReadInt32(10280) <> 0
            Else
                chkCashPrinted.Checked = ResourceReader.ReadInt32(10284) <> 0
            End If

            ' The stored number becomes the combo index directly; CDbl then CInt rounds, so a
            ' stored 2.0 selects index 2.
            cboCashType.SelectedIndex = CInt(CDbl(dtCash.Rows(ResourceReader.ReadInt32(10288)).Item(StringTable2.GetString(17312)).ToString))
            ' The index is the stored year minus a base read from resources, so a year equal to
            ' that base plus 3 selects index 3.
            cboCashYear.SelectedIndex = CInt(CDbl(dtCash.Rows(ResourceReader.ReadInt32(10292)).Item(StringTable2.GetString(17339)).ToString) - ResourceReader.ReadDouble(10296))

            ' Currency
            _comboBoxData.FillComboBox(cboCurrency, StringTable2.GetString(14205), StringTable2.GetString(14220), StringTable2.GetString(14237))
            ' The currency list must be filled first, because a SelectedValue that matches no
            ' loaded item selects nothing.
            cboCurrency.SelectedValue = "" & dtCash.Rows(ResourceReader.ReadInt32(10304)).Item(StringTable2.GetString(14220)).ToString

            ' Trim removes surrounding spaces from the stored balance before it is shown.
            txtCashOpening.Text = "" & Trim(dtCash.Rows(ResourceReader.ReadInt32(10308)).Item(StringTable2.GetString(17358)).ToString)
            txtCashClosing.Text = "" & Trim(dtCash.Rows(ResourceReader.ReadInt32(10312)).Item(StringTable2.GetString(17373)).ToString)

            dtCash = Nothing
            DatabaseModule.DataSet.Dispose()
            DatabaseModule.Adapter.Dispose()

            ' Detail lines
            DatabaseModule.SqlText = StringTable2.GetString(17394) & CStr(_savedId)
            ' The same state check as for the header, since the connection may have changed state
            ' in between.
            If DatabaseModule.Connection.State = ResourceReader.ReadInt32(10316) Then DatabaseModule.Connection.Open()
            DatabaseModule.Table = New DataTable()
            ' Using disposes this local adapter as soon as the table is filled.
            Using daCashDetail As OleDbDataAdapter = New OleDbDataAdapter(DatabaseModule.SqlText, DatabaseModule.Connection)
                daCashDetail.Fill(DatabaseModule.Table)
            End Using

            grdCashDetail.Rows.Clear()
            ' Rows are added up front, one per detail record, so the loop below can address each
            ' one by index.
            grdCashDetail.Rows.Add(DatabaseModule.Table.Rows.Count)

            ' The reader walks the in-memory table just filled, not the database.
            drCashDetail = DatabaseModule.Table.CreateDataReader()
            intRow = ResourceReader.ReadInt32(10324)
            If drCashDetail.HasRows Then
                While drCashDetail.Read()
                    With grdCashDetail
                        .Rows(intRow).Cells(ResourceReader.ReadInt32(10328)).Value = drCashDetail.Item(StringTable2.GetString(8966)).ToString
                        .Rows(intRow).Cells(ResourceReader.ReadInt32(10332)).Value = drCashDetail.Item(StringTable2.GetString(8985)).ToString
                        .Rows(intRow).Cells(ResourceReader.ReadInt32(10336)).Value = drCashDetail.Item(StringTable2.GetString(9004)).ToString
                        ' CDec keeps this amount as a Decimal value in the cell rather than as
                        ' text.
                        .Rows(intRow).Cells(ResourceReader.ReadInt32(10340)).Value = CDec(drCashDetail.Item(StringTable2.GetString(9027)).ToString)
                        ' Numeric columns are parsed with CDbl and stored as text formatted with a
                        ' pattern from the string table.
                        .Rows(intRow).Cells(ResourceReader.ReadInt32(10344)).Value = Format(CDbl(drCashDetail.Item(StringTable2.GetString(18436)).ToString), StringTable2.GetString(10638))
                        .Rows(intRow).Cells(ResourceReader.ReadInt32(10348)).Value = drCashDetail.Item(StringTable2.GetString(18453)).ToString
                        .Rows(intRow).Cells(ResourceReader.ReadInt32(10352)).Value = Format(CDbl(drCashDetail.Item(StringTable2.GetString(18470)).ToString), StringTable2.GetString(10638))
                        .Rows(intRow).Cells(ResourceReader.ReadInt32(10356)).Value = Format(CDbl(drCashDetail.Item(StringTable2.GetString(17147)).ToString), StringTable2.GetString(12928))
                        .Rows(intRow).Cells(ResourceReader.ReadInt32(10360)).Value = Format(CDbl(drCashDetail.Item(StringTable2.GetString(18436)).ToString), StringTable2.GetString(10638))
                        .Rows(intRow).Cells(ResourceReader.ReadInt32(10364)).Value = Format(CDbl(drCashDetail.Item(StringTable2.GetString(18495)).ToString), StringTable2.GetString(10638))
                        .Rows(intRow).Cells(ResourceReader.ReadInt32(10368)).Value = Format(CDbl(drCashDetail.Item(StringTable2.GetString(18510)).ToString), StringTable2.GetString(10638))
                        .Rows(intRow).Cells(ResourceReader.ReadInt32(10372)).Value = "" & drCashDetail.Item(StringTable2.GetString(18529)).ToString
                    End With
                    ' Advances to the next pre-added grid row.
                    intRow = intRow + ResourceReader.ReadInt32(10376)
                End While
            End If
            drCashDetail.Close()
            DatabaseModule.Adapter.Dispose()

            ' Reached only when both the header and the grid loaded without an exception.
            CalculateCashDetail()
        Catch ex As Exception
            ' Any failure in either query or in any conversion is reported as a message box, using
            ' a style value read from resources.
            MsgBox(ex.Message, CType(ResourceReader.ReadInt32(10380), MsgBoxStyle))
        End Try
    End Sub

End Class
