' Looks up one item with an OleDb query built from the code passed in, then either updates the
' matching row already in grid_tech or appends a new row filled from the query's fields. The
' command and the shared DatabaseModule.Connection and DatabaseModule.Reader are used in sequence:
' open the connection if needed, read one result row, change the grid, call
' CalculateReceivedTotals, then close the reader in the Finally block. Afterwards txtRec is
' cleared and focused for the next entry, unless an earlier return skips that step.
Imports System.Data.OleDb
Imports Support

Partial Public Class frmReceivedDetail
    Inherits System.Windows.Forms.Form

    Private Function SaveReceivedDetails(Optional ByVal rec As String = "") As Boolean

        Dim _Cmd As OleDbCommand, _NewRow As Long
        Dim _Ok As Boolean = ResourceReader.ReadInt32(117396) <> 0
        ' Replace doubles each single quote in rec, so O'Neil becomes O''Neil, before the value is
        ' joined between the two string-table fragments that make up the SQL text.
        DatabaseModule.SqlText = StringTable2.GetString(123701) & Replace(rec, "'", "''") & StringTable2.GetString(10035)
        Dim _Found As Boolean, i As Integer, _Amount As Double, _Disc As Double, DRR() As Object

        ' The connection is opened only when its State matches the value read from resources;
        ' otherwise the shared connection is used as it is.
        If CInt(DatabaseModule.Connection.State) = ResourceReader.ReadInt32(117400) Then DatabaseModule.Connection.Open()
        _Cmd = New OleDbCommand
        _Cmd.Connection = DatabaseModule.Connection
        _Cmd.CommandText = DatabaseModule.SqlText
        ' The reader is kept in the shared DatabaseModule.Reader, and the Finally block below
        ' closes it.
        DatabaseModule.Reader = _Cmd.ExecuteReader()
        Try
        ' This holds the row count taken before any row is added, so it is the index an appended
        ' row will get; with 3 rows the new row is index 3.
        _NewRow = grid_tech.RowCount
        Dim _HasRows As Boolean = DatabaseModule.Reader.HasRows

        ' Only the first result row is used. If the query returns nothing, the grid is left
        ' unchanged and _Ok keeps its starting value.
        If DatabaseModule.Reader.Read() Then
            _Found = ResourceReader.ReadInt32(117404) <> 0
            ' The loop compares a key cell in each row with the reader's field, and Exit For stops
            ' it at the first match.
            For i = ResourceReader.ReadInt32(117408) To grid_tech.RowCount - ResourceReader.ReadInt32(117412) Step ResourceReader.ReadInt32(117476)
                If grid_tech.Rows(i).Cells(ResourceReader.ReadInt32(117416)).Value = DatabaseModule.Reader(StringTable2.GetString(8966)) Then
                    grid_tech.Rows(i).Cells(ResourceReader.ReadInt32(117424)).Value = Format(CDbl(grid_tech.Rows(i).Cells(ResourceReader.ReadInt32(117428)).Value) + ResourceReader.ReadDouble(117432), StringTable2.GetString(10638))
                    ' _Amount is the product of two cells in the matched row, so values of 4 and
                    ' 2.5 give 10.
                    _Amount = CDbl(grid_tech.Rows(i).Cells(ResourceReader.ReadInt32(117440)).Value * grid_tech.Rows(i).Cells(ResourceReader.ReadInt32(117444)).Value)
                    If chk_LockGST.Checked Then
                        grid_tech.Rows(i).Cells(ResourceReader.ReadInt32(117448)).Value = _Amount - grid_tech.Rows(i).Cells(ResourceReader.ReadInt32(117452)).Value
                    Else
                        ' The discount is _Amount times a cell value, divided by a divisor read
                        ' from resources.
                        _Disc = CDbl(_Amount * grid_tech.Rows(i).Cells(ResourceReader.ReadInt32(117456)).Value / ResourceReader.ReadInt32(117460))
                        grid_tech.Rows(i).Cells(ResourceReader.ReadInt32(117464)).Value = _Amount - _Disc
                    End If
                    CalculateReceivedTotals()
                    _Found = ResourceReader.ReadInt32(117468) <> 0
                    _Ok = ResourceReader.ReadInt32(117472) <> 0
                    Exit For
                End If
            Next

            ' The 0/1 form of _Found is compared with a resource value to decide whether a new row
            ' is appended.
            If If(_Found, 1, 0) = ResourceReader.ReadInt32(117480) Then
                ' In quiet mode, a row-count check can show a message and return early, which
                ' skips clearing txtRec. The Finally block still runs on that path.
                If AppFlags.IsQuietMode Then
                    If If(grid_tech.RowCount < ResourceReader.ReadInt32(117484), 1, 0) = ResourceReader.ReadInt32(117488) Then
                        Dim _Result As DialogResult = MessageBox.Show(StringTable2.GetString(124311), StringTable2.GetString(3923), CType(ResourceReader.ReadInt32(117492), MessageBoxButtons), CType(ResourceReader.ReadInt32(117496), MessageBoxIcon))
                        DatabaseModule.Reader.Close()
                        _Cmd.Dispose()
                        txtRec.SelectAll()
                        txtRec.Focus()
                        _Ok = ResourceReader.ReadInt32(117500) <> 0
                        Return _Ok
                    End If
                End If

                Dim B As DataGridViewRowCollection = grid_tech.Rows
                ' ReDim with an upper bound of n - 1 gives n elements. Only one of them is set
                ' before the array is added as a row.
                ReDim DRR(ResourceReader.ReadInt32(117504) - 1)
                DRR(ResourceReader.ReadInt32(117508)) = _NewRow
                B.Add(DRR)
                ' The new row's cells are filled by index _NewRow, so the row just added must sit
                ' at that index.
                grid_tech.Rows(CInt(_NewRow)).Cells(ResourceReader.ReadInt32(117512)).Value = DatabaseModule.Reader(StringTable2.GetString(8966))
                grid_tech.Rows(CInt(_NewRow)).Cells(ResourceReader.ReadInt32(117516)).Value = DatabaseModule.Reader(StringTable2.GetString(8985))
                grid_tech.Rows(CInt(_NewRow)).Cells(ResourceReader.ReadInt32(117520)).Value = DatabaseModule.Reader(StringTable2.GetString(9004))
                grid_tech.Rows(CInt(_NewRow)).Cells(ResourceReader.ReadInt32(117524)).Value = DatabaseModule.Reader(StringTable2.GetString(124523))
                grid_tech.Rows(CInt(_NewRow)).Cells(ResourceReader.ReadInt32(117528)).Value = Format(CDbl(DatabaseModule.Reader(StringTable2.GetString(9027))), StringTable2.GetString(10638))
                grid_tech.Rows(CInt(_NewRow)).Cells(ResourceReader.ReadInt32(117532)).Value = StringTable2.GetString(18971)
                grid_tech.Rows(CInt(_NewRow)).Cells(ResourceReader.ReadInt32(117536)).Value = DatabaseModule.Reader(StringTable2.GetString(18453))
                grid_tech.Rows(CInt(_NewRow)).Cells(ResourceReader.ReadInt32(117540)).Value = StringTable2.GetString(10638)
                grid_tech.Rows(CInt(_NewRow)).Cells(ResourceReader.ReadInt32(117544)).Value = StringTable2.GetString(12928)
                ' This multiplies two cells of the new row, so it must come after the lines above
                ' that fill those cells.
                grid_tech.Rows(CInt(_NewRow)).Cells(ResourceReader.ReadInt32(117548)).Value = grid_tech.Rows(CInt(_NewRow)).Cells(ResourceReader.ReadInt32(117552)).Value * grid_tech.Rows(CInt(_NewRow)).Cells(ResourceReader.ReadInt32(117556)).Value
                grid_tech.Rows(CInt(_NewRow)).Cells(ResourceReader.ReadInt32(117560)).Value = DatabaseModule.Reader(StringTable2.GetString(18495))
                grid_tech.Rows(CInt(_NewRow)).Cells(ResourceReader.ReadInt32(117564)).Value = DatabaseModule.Reader(StringTable2.GetString(18510))
                grid_tech.Rows(CInt(_NewRow)).Cells(ResourceReader.ReadInt32(117568)).Value = DatabaseModule.Reader(StringTable2.GetString(18529))
                ' Totals are recalculated only after every cell of the new row has been set.
                CalculateReceivedTotals()
                _Ok = ResourceReader.ReadInt32(117572) <> 0
            End If
        End If

        Finally
            DatabaseModule.Reader.Close()
            _Cmd.Dispose()
        End Try
        ' Clearing txtRec and refocusing it readies the form for the next code on the normal path.
        txtRec.Text = ""
        txtRec.Focus()
        Return _Ok
    End Function

End Class
