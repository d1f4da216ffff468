' Looks up a code typed by the user and adds it to the detail grid as a sale line. A SQL text is
' built from string-table fragments around the code, run on the shared connection, and the first
' returned row is read. If a grid line already carries that row's key field, its count is raised
' and its net amount recomputed. Otherwise a new line is filled from the reader's fields and the
' totals are recalculated. The reader and command are closed in the Finally block, and the code
' box is cleared and refocused for the next entry.
Imports System.Data.OleDb
Imports Support

Partial Public Class frmCashDetail
    Inherits DevExpress.XtraEditors.XtraForm

    Private Function AddItemLine(Optional ByVal code As String = "") As Boolean

        Dim cmd As OleDbCommand
        Dim newRowIndex As Long
        ' The return value starts from a resource value and is reassigned only when an existing
        ' line is updated, when the quiet-mode check stops early, or when a new line is added.
        Dim result As Boolean = ResourceReader.ReadInt32(10684) <> 0
        Dim found As Boolean
        Dim rowIndex As Integer
        Dim amount, discount As Double
        Dim values As Object()

        ' Which query prefix is used depends on chkMode together with AppFlags.AlternateLookup
        ' compared against a resource value; the trailing fragment is the same in both branches.
        If chkMode.Checked And If(AppFlags.AlternateLookup, 1, 0) = ResourceReader.ReadInt32(10688) Then
            ' Single quotes in the code are doubled so that the value stays inside its SQL string
            ' literal.
            DatabaseModule.SqlText = StringTable2.GetString(9471) & Replace(code, "'", "''") & StringTable2.GetString(10035)
        Else
            DatabaseModule.SqlText = StringTable2.GetString(10078) & Replace(code, "'", "''") & StringTable2.GetString(10035)
        End If

        ' The shared connection is opened only when its state equals the resource value; otherwise
        ' it is used as it is.
        If CInt(DatabaseModule.Connection.State) = ResourceReader.ReadInt32(10692) Then
            DatabaseModule.Connection.Open()
        End If

        cmd = New OleDbCommand()
        cmd.Connection = DatabaseModule.Connection
        cmd.CommandText = DatabaseModule.SqlText
        DatabaseModule.Reader = cmd.ExecuteReader()
        Try
        ' The row count is captured before any row is added, and it is later used to address the
        ' row that Rows.Add appends.
        newRowIndex = dgvDetail.RowCount
        ' The Boolean result of Read is ignored; HasRows below decides whether anything was found.
        DatabaseModule.Reader.Read()

        If DatabaseModule.Reader.HasRows Then

            found = ResourceReader.ReadInt32(10696) <> 0

            ' The scan stops at the first grid row whose key cell equals the reader's key field,
            ' so at most one existing line is updated per call.
            For rowIndex = ResourceReader.ReadInt32(10700) To dgvDetail.RowCount - ResourceReader.ReadInt32(10704) Step ResourceReader.ReadInt32(10772)
                If dgvDetail.Rows(rowIndex).Cells(ResourceReader.ReadInt32(10708)).Value = DatabaseModule.Reader(StringTable2.GetString(8966)) Then
                    dgvDetail.Rows(rowIndex).Cells(ResourceReader.ReadInt32(10716)).Value = Format(CDbl(dgvDetail.Rows(rowIndex).Cells(ResourceReader.ReadInt32(10720)).Value) + ResourceReader.ReadDouble(10724), StringTable2.GetString(10638))
                    ' With two cells holding 4 and 2.5, the amount is 10; if chkAmountDiscount is
                    ' checked and a third cell holds 1, the net value is 9.
                    amount = CDbl(dgvDetail.Rows(rowIndex).Cells(ResourceReader.ReadInt32(10732)).Value * dgvDetail.Rows(rowIndex).Cells(ResourceReader.ReadInt32(10736)).Value)
                    If chkAmountDiscount.Checked Then
                        dgvDetail.Rows(rowIndex).Cells(ResourceReader.ReadInt32(10740)).Value = amount - dgvDetail.Rows(rowIndex).Cells(ResourceReader.ReadInt32(10744)).Value
                    Else
                        ' Otherwise the discount cell is treated as a rate: the amount times that
                        ' cell, divided by a resource divisor, is subtracted.
                        discount = CDbl(amount * dgvDetail.Rows(rowIndex).Cells(ResourceReader.ReadInt32(10748)).Value / ResourceReader.ReadInt32(10752))
                        dgvDetail.Rows(rowIndex).Cells(ResourceReader.ReadInt32(10756)).Value = amount - discount
                    End If
                    ' Totals are recomputed after the cell edits, so CalculateCashDetail sees the
                    ' updated count and net value.
                    CalculateCashDetail()
                    lblTotal.Text = Format(CDbl(dgvDetail.Rows(rowIndex).Cells(ResourceReader.ReadInt32(10760)).Value), StringTable2.GetString(9062))
                    found = ResourceReader.ReadInt32(10764) <> 0
                    result = ResourceReader.ReadInt32(10768) <> 0
                    Exit For
                End If
            Next

            ' The found flag is compared against a resource value to decide whether a new line has
            ' to be added.
            If If(found, 1, 0) = ResourceReader.ReadInt32(10776) Then

                If AppFlags.IsQuietMode Then
                    ' This early return leaves the reader and command to the Finally below.
                    If If(dgvDetail.RowCount < ResourceReader.ReadInt32(10780), 1, 0) = ResourceReader.ReadInt32(10784) Then
                        MessageBox.Show(StringTable2.GetString(18741), StringTable2.GetString(3923), CType(ResourceReader.ReadInt32(10788), MessageBoxButtons), CType(ResourceReader.ReadInt32(10792), MessageBoxIcon))
                        txtCode.Text = ""
                        txtCode.Focus()
                        result = ResourceReader.ReadInt32(10796) <> 0
                        Return result
                    End If
                End If

                ' The array length comes from a resource value, and only one slot is set, to the
                ' captured row index. The other cells are filled one by one below.
                values = New Object(ResourceReader.ReadInt32(10800) - 1) {}
                values(ResourceReader.ReadInt32(10804)) = newRowIndex
                dgvDetail.Rows.Add(values)

                dgvDetail.Rows(CInt(newRowIndex)).Cells(ResourceReader.ReadInt32(10808)).Value = DatabaseModule.Reader(StringTable2.GetString(8966))
                dgvDetail.Rows(CInt(newRowIndex)).Cells(ResourceReader.ReadInt32(10812)).Value = DatabaseModule.Reader(StringTable2.GetString(8985))
                dgvDetail.Rows(CInt(newRowIndex)).Cells(ResourceReader.ReadInt32(10816)).Value = DatabaseModule.Reader(StringTable2.GetString(9004))
                dgvDetail.Rows(CInt(newRowIndex)).Cells(ResourceReader.ReadInt32(10820)).Value = Format(CDbl(DatabaseModule.Reader(StringTable2.GetString(9027))), StringTable2.GetString(10638))
                dgvDetail.Rows(CInt(newRowIndex)).Cells(ResourceReader.ReadInt32(10824)).Value = StringTable2.GetString(18971)
                dgvDetail.Rows(CInt(newRowIndex)).Cells(ResourceReader.ReadInt32(10828)).Value = DatabaseModule.Reader(StringTable2.GetString(18453))
                dgvDetail.Rows(CInt(newRowIndex)).Cells(ResourceReader.ReadInt32(10832)).Value = StringTable2.GetString(10638)
                dgvDetail.Rows(CInt(newRowIndex)).Cells(ResourceReader.ReadInt32(10836)).Value = StringTable2.GetString(12928)
                ' This cell is the product of two cells filled just above, so the assignments
                ' before it must run first.
                dgvDetail.Rows(CInt(newRowIndex)).Cells(ResourceReader.ReadInt32(10840)).Value = dgvDetail.Rows(CInt(newRowIndex)).Cells(ResourceReader.ReadInt32(10844)).Value * dgvDetail.Rows(CInt(newRowIndex)).Cells(ResourceReader.ReadInt32(10848)).Value
                dgvDetail.Rows(CInt(newRowIndex)).Cells(ResourceReader.ReadInt32(10852)).Value = DatabaseModule.Reader(StringTable2.GetString(18495))
                dgvDetail.Rows(CInt(newRowIndex)).Cells(ResourceReader.ReadInt32(10856)).Value = DatabaseModule.Reader(StringTable2.GetString(18510))
                dgvDetail.Rows(CInt(newRowIndex)).Cells(ResourceReader.ReadInt32(10860)).Value = DatabaseModule.Reader(StringTable2.GetString(18529))
                ' The total label shows the looked-up row's price field, not a grid sum.
                lblTotal.Text = Format(CDbl(DatabaseModule.Reader(StringTable2.GetString(9027))), StringTable2.GetString(9403))

                ' The two total calculations are exclusive; only one of them runs for a new
                ' line.
                If RecordStore.Defaults.PrintLevel > ResourceReader.ReadInt32(10864) Then
                    CalculateModeTotals()
                Else
                    CalculateCashDetail()
                End If

                result = ResourceReader.ReadInt32(10868) <> 0

            End If

        End If

        Finally
        ' This runs on every path through the Try, including the quiet-mode early return, so the
        ' shared reader is closed before the next lookup.
        DatabaseModule.Reader.Close()
        cmd.Dispose()
        End Try
        ' This is reached only when the Try ends normally; on an exception, the code box keeps its
        ' text.
        txtCode.Text = ""
        txtCode.Focus()

        Return result

    End Function

End Class
