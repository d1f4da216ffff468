' Loads one bill and its detail lines from the database into this form's controls. A first query,
' built from string-table pieces plus _loadedMarker and RecordStore.Defaults.CurrentId, fills the
' header controls from its first row. A second query, keyed on _loadedMarker alone, fills
' dgvBillDetails, and CalculateBillTotals then runs over the grid. SqlText, Adapter, DataSet,
' Table and Connection all live in the shared DatabaseModule, so each query overwrites whatever
' those held before. Any exception ends loading at the point it occurs and is shown in a message
' box.
Imports System.Data.OleDb
Imports Support

Partial Public Class frmInvBillDetail
    Inherits System.Windows.Forms.Form

    Public Sub RecordToScreen()
        Dim dtr As DataTableReader
        Dim iRow As Integer
        Dim strAddress1 As String, strAddress2 As String, strAddress4 As String, strAddress3 As String

        ' The query is assembled by string concatenation and kept in DatabaseModule.SqlText, which
        ' the adapter below reads.
        DatabaseModule.SqlText = StringTable2.GetString(85357) & CStr(_loadedMarker) & StringTable2.GetString(17016) & CStr(RecordStore.Defaults.CurrentId) & StringTable2.GetString(87719)

        Try
            Dim dt As DataTable

            ' An already open connection is reused, and this method never closes it.
            If DatabaseModule.Connection.State = ConnectionState.Closed Then
                DatabaseModule.Connection.Open()
            End If
            DatabaseModule.Adapter = New OleDbDataAdapter(DatabaseModule.SqlText, DatabaseModule.Connection)
            DatabaseModule.DataSet = New DataSet()
            DatabaseModule.Adapter.Fill(DatabaseModule.DataSet)
            ' Every read below uses Rows(0), so an empty result throws at the first access and
            ' lands in the Catch.
            dt = DatabaseModule.DataSet.Tables(0)

            ' In VB, concatenating a DBNull with "" yields an empty string, so a null column shows
            ' as blank here instead of throwing.
            txtBillNumber.Text = "" & dt.Rows(0).Item(StringTable2.GetString(87760))
            txtBillNumber.Tag = txtBillNumber.Text
            txtParty.Text = "" & dt.Rows(0).Item(StringTable2.GetString(14163))
            ' CDbl throws on a null or non-numeric value, so this column must be filled.
            txtParty.Tag = CDbl(dt.Rows(0).Item(StringTable2.GetString(17111)))

            ' A non-empty value is appended after the 27406 column, using one of two separators.
            ' The 344 separator is chosen when the value matches either of two string-table
            ' entries or the 53558 column is null; otherwise 87827 is used.
            If CStr(dt.Rows(0).Item(StringTable2.GetString(32635))) <> "" Then
                If CStr(dt.Rows(0).Item(StringTable2.GetString(32635))) = StringTable2.GetString(87779) Or CStr(dt.Rows(0).Item(StringTable2.GetString(32635))) = StringTable2.GetString(87804) Or IsDBNull(dt.Rows(0).Item(StringTable2.GetString(53558))) Then
                    txtAccount.Text = "" & dt.Rows(0).Item(StringTable2.GetString(27406)) & StringTable2.GetString(344) & dt.Rows(0).Item(StringTable2.GetString(32635)) & StringTable2.GetString(24774)
                Else
                    txtAccount.Text = "" & dt.Rows(0).Item(StringTable2.GetString(27406)) & StringTable2.GetString(87827) & dt.Rows(0).Item(StringTable2.GetString(32635)) & StringTable2.GetString(24774)
                End If
            Else
                txtAccount.Text = "" & dt.Rows(0).Item(StringTable2.GetString(27406))
            End If

            txtContact.Text = "" & dt.Rows(0).Item(StringTable2.GetString(32563))

            ' CStr throws on DBNull, so all four parts must be non-null; empty strings steer the
            ' layout branches below.
            strAddress1 = CStr(dt.Rows(0).Item(StringTable2.GetString(53461)))
            strAddress2 = CStr(dt.Rows(0).Item(StringTable2.GetString(53476)))
            strAddress3 = CStr(dt.Rows(0).Item(StringTable2.GetString(53512)))
            strAddress4 = CStr(dt.Rows(0).Item(StringTable2.GetString(53573)))

            ' When the 53558 column is null, all four parts are joined with the same separator
            ' even if some are empty. Otherwise the separators depend on the 87840 column matching
            ' a resource value. For example, with strAddress2 = "" and strAddress3 = "X" in the
            ' first branch, the result is strAddress1, separator 69581, X, separator 69588,
            ' strAddress4. When both middle parts are empty, strAddress4 is dropped as well.
            If Not IsDBNull(dt.Rows(0).Item(StringTable2.GetString(53558))) Then
                If CDbl(dt.Rows(0).Item(StringTable2.GetString(87840))) <> ResourceReader.ReadDouble(48168) Then
                    If strAddress2 <> "" And strAddress3 <> "" Then
                        txtAddress.Text = strAddress1 & StringTable2.GetString(69574) & strAddress2 & StringTable2.GetString(69581) & strAddress3 & StringTable2.GetString(69588) & strAddress4
                    ElseIf strAddress2 <> "" And strAddress3 = "" Then
                        txtAddress.Text = strAddress1 & StringTable2.GetString(69574) & strAddress2 & StringTable2.GetString(69588) & strAddress4
                    ElseIf strAddress2 = "" And strAddress3 <> "" Then
                        txtAddress.Text = strAddress1 & StringTable2.GetString(69581) & strAddress3 & StringTable2.GetString(69588) & strAddress4
                    Else
                        txtAddress.Text = strAddress1
                    End If
                Else
                    If strAddress2 <> "" And strAddress3 <> "" Then
                        txtAddress.Text = strAddress1 & StringTable2.GetString(69591) & strAddress2 & StringTable2.GetString(69588) & strAddress3 & StringTable2.GetString(69588) & strAddress4
                    ElseIf strAddress2 <> "" And strAddress3 = "" Then
                        txtAddress.Text = strAddress1 & StringTable2.GetString(69591) & strAddress2 & StringTable2.GetString(69588) & strAddress4
                    ElseIf strAddress2 = "" And strAddress3 <> "" Then
                        txtAddress.Text = strAddress1 & StringTable2.GetString(69588) & strAddress3 & StringTable2.GetString(69588) & strAddress4
                    Else
                        txtAddress.Text = strAddress1
                    End If
                End If
            Else
                txtAddress.Text = strAddress1 & StringTable2.GetString(69588) & strAddress2 & StringTable2.GetString(69588) & strAddress3 & StringTable2.GetString(69588) & strAddress4
            End If

            txtPhone.Text = "" & dt.Rows(0).Item(StringTable2.GetString(53590))
            txtMobile.Text = "" & dt.Rows(0).Item(StringTable2.GetString(53609))
            ' The raw column value goes straight into DateTimePicker.Value, so a null date throws.
            dtpBillDate.Value = dt.Rows(0).Item(StringTable2.GetString(87861))
            dtpDueDate.Value = dt.Rows(0).Item(StringTable2.GetString(87884))
            txtDays.Text = StringDateHelpers.FormatDayDifference(dtpBillDate.Value, dtpDueDate.Value)
            ' The payment date is set only when the 55459 flag is true; otherwise the picker keeps
            ' whatever value it already had.
            If CBool(dt.Rows(0).Item(StringTable2.GetString(55459))) Then dtpPaymentDate.Value = dt.Rows(0).Item(StringTable2.GetString(85210))
            ' This line has no "" prefix, so a null column throws here and ends loading.
            txtReference.Text = dt.Rows(0).Item(StringTable2.GetString(11681))
            txtReference.Tag = dt.Rows(0).Item(StringTable2.GetString(55438))
            ' The stored number minus a resource offset gives the list index, so a stored value of
            ' offset + 2 selects item 2. A result outside the list throws
            ' ArgumentOutOfRangeException.
            cmbType.SelectedIndex = CInt(CDbl(dt.Rows(0).Item(StringTable2.GetString(87913))) - ResourceReader.ReadDouble(48536))
            txtNarration.Text = "" & dt.Rows(0).Item(StringTable2.GetString(55275))
            txtDetail1.Text = "" & CStr(dt.Rows(0).Item(StringTable2.GetString(54623)))
            txtDetail2.Text = "" & CStr(dt.Rows(0).Item(StringTable2.GetString(54650)))
            cmbMode.SelectedIndex = CInt(CDbl(dt.Rows(0).Item(StringTable2.GetString(87936))) - ResourceReader.ReadDouble(48560))

            ' Each check box is set in both directions so state left over from an earlier record
            ' is overwritten.
            If CBool(dt.Rows(0).Item(StringTable2.GetString(55459))) Then chkPaid.Checked = True Else chkPaid.Checked = False
            txtNote.Text = dt.Rows(0).Item(StringTable2.GetString(17276))
            If CBool(dt.Rows(0).Item(StringTable2.GetString(17289))) Then chkOption1.Checked = True Else chkOption1.Checked = False
            If CBool(dt.Rows(0).Item(StringTable2.GetString(87963))) Then chkOption2.Checked = True Else chkOption2.Checked = False
            If CBool(dt.Rows(0).Item(StringTable2.GetString(87980))) Then chkOption3.Checked = True Else chkOption3.Checked = False
            If CBool(dt.Rows(0).Item(StringTable2.GetString(88013))) Then chkOption4.Checked = True Else chkOption4.Checked = False
            If CBool(dt.Rows(0).Item(StringTable2.GetString(88052))) Then chkOption5.Checked = True Else chkOption5.Checked = False
            If CBool(dt.Rows(0).Item(StringTable2.GetString(88077))) Then chkOption6.Checked = True Else chkOption6.Checked = False
            If CBool(dt.Rows(0).Item(StringTable2.GetString(88106))) Then chkOption7.Checked = True Else chkOption7.Checked = False

            dt = Nothing
            ' The first query's DataSet and adapter are released before the shared slots are
            ' reused.
            DatabaseModule.DataSet.Dispose()
            DatabaseModule.Adapter.Dispose()

            DatabaseModule.SqlText = StringTable2.GetString(88133) & CStr(_loadedMarker) & StringTable2.GetString(89131)
            If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
            ' A fresh table replaces DatabaseModule.Table; the Using block disposes its local
            ' adapter after the fill.
            DatabaseModule.Table = New DataTable()
            Using da As New OleDbDataAdapter(DatabaseModule.SqlText, DatabaseModule.Connection)
                da.Fill(DatabaseModule.Table)
            End Using

            ' Clearing first keeps detail rows from an earlier load from mixing with this bill's
            ' rows.
            dgvBillDetails.Rows.Clear()
            dtr = DatabaseModule.Table.CreateDataReader()
            iRow = 0
            If dtr.HasRows Then
                ' All rows are added in one call, and the loop then fills them by position. The
                ' reader walks the same table, so iRow never passes Rows.Count.
                dgvBillDetails.Rows.Add(DatabaseModule.Table.Rows.Count)
                While dtr.Read()
                    With dgvBillDetails
                        .Rows(iRow).Cells(0).Value = dtr(StringTable2.GetString(89172))
                        .Rows(iRow).Cells(1).Value = dtr(StringTable2.GetString(17092))
                        .Rows(iRow).Cells(2).Value = dtr(StringTable2.GetString(17178))
                        .Rows(iRow).Cells(3).Value = dtr(StringTable2.GetString(27452))
                        .Rows(iRow).Cells(4).Value = dtr(StringTable2.GetString(85210))
                        .Rows(iRow).Cells(5).Value = dtr(StringTable2.GetString(55459))
                        ' The 27584 column goes through CDbl and a string-table format pattern; a
                        ' null value throws.
                        .Rows(iRow).Cells(6).Value = Format(CDbl(dtr(StringTable2.GetString(27584))), StringTable2.GetString(10638))
                        .Rows(iRow).Cells(7).Value = dtr(StringTable2.GetString(85260))
                        .Rows(iRow).Cells(8).Value = dtr(StringTable2.GetString(85296))
                        .Rows(iRow).Cells(9).Value = dtr(StringTable2.GetString(85332))
                    End With
                    iRow = iRow + 1
                End While
            End If
            dtr.Close()
            DatabaseModule.Adapter.Dispose()
            ' Totals are computed from the grid, so this call must follow the fill.
            CalculateBillTotals()
        Catch ex As Exception
            ' Controls filled before the failure keep their new values, and the rest keep their
            ' old ones.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

End Class
