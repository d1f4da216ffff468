' Recalculates a detail grid row's net amount after a cell edit, and removes the current row when
' a particular column is clicked. After each change it calls CalculateCashDetail so the form's
' totals follow the grid. Column positions, reset values and divisors are all read through
' ResourceReader rather than written as literals, so changing a column means changing those
' entries.
Imports BelriRia.clsData
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports System
Imports System.Data
Imports System.Collections.Generic
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Data.Filtering
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.Utils.Win
Imports Support
Partial Public Class frmCashDetail
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The edited column's offset from a base index picks the formula. Offsets 0 and 1 subtract
    ''' either a fixed discount (when chkDiscAmount is checked) or a percentage from the product of
    ''' two cells. Offset 3 always subtracts a fixed amount, and offset 4 always applies a
    ''' percentage. Any other offset changes nothing and skips re-totalling.
    ''' </summary>
    Private Sub RecalculateRowTotals(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DetailGrid.CellEndEdit
        Dim amount, discount, amount3, discount4, amount4 As Double
        Select Case e.ColumnIndex - ResourceReader.ReadInt32(11516)
            Case 0, 1
                ' If either cell differs from its expected value, two cells are reset first, so
                ' the product computed below uses the reset values.
                If gridViewHis.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(11520)).Value <> ResourceReader.ReadInt32(11524) _
                    Or gridViewHis.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(11532)).Value <> ResourceReader.ReadInt32(11536) Then
                    gridViewHis.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(11544)).Value = ResourceReader.ReadDouble(11548)
                    gridViewHis.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(11556)).Value = ResourceReader.ReadDouble(11560)
                End If
                If chkDiscAmount.Checked Then
                    ' In fixed-amount mode, a discount larger than the row's product is replaced
                    ' with a read value before it is subtracted.
                    If gridViewHis.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(11568)).Value * gridViewHis.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(11572)).Value < gridViewHis.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(11576)).Value Then
                        gridViewHis.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(11584)).Value = ResourceReader.ReadDouble(11588)
                    End If
                End If
                amount = CDbl(gridViewHis.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(11596)).Value * gridViewHis.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(11600)).Value)
                If chkDiscAmount.Checked Then
                    gridViewHis.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(11604)).Value = amount - gridViewHis.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(11608)).Value
                Else
                    ' The discount is the product times the rate cell divided by a read divisor;
                    ' for example, a product of 200, rate 10 and divisor 50 give 40 off and a net
                    ' of 160.
                    discount = CDbl(amount * gridViewHis.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(11612)).Value / ResourceReader.ReadInt32(11616))
                    gridViewHis.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(11620)).Value = amount - discount
                End If
                CalculateCashDetail()

            Case 3
                amount3 = CDbl(gridViewHis.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(11624)).Value * gridViewHis.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(11628)).Value)
                ' This case checks the fixed discount against the product whatever chkDiscAmount
                ' says.
                If gridViewHis.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(11632)).Value > amount3 Then
                    gridViewHis.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(11640)).Value = ResourceReader.ReadDouble(11644)
                End If
                gridViewHis.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(11652)).Value = amount3 - gridViewHis.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(11656)).Value
                CalculateCashDetail()

            Case 4
                amount4 = CDbl(gridViewHis.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(11660)).Value * gridViewHis.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(11664)).Value)
                ' This case always uses the percentage formula and never consults chkDiscAmount.
                discount4 = CDbl(amount4 * gridViewHis.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(11668)).Value / ResourceReader.ReadInt32(11672))
                gridViewHis.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(11676)).Value = amount4 - discount4
                CalculateCashDetail()
        End Select

    End Sub

    Private Sub HandleCellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DetailGrid.CellClick
        Select Case e.ColumnIndex
            ' Only the one column index read here reacts to a click.
            Case ResourceReader.ReadInt32(11680)
                Me.ValidateEntryCode(gridViewHis.Columns(e.ColumnIndex).Name)
                txtCode.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' The current row is removed and the totals are refreshed only when the name matches the table
    ''' string; focus returns to txtCode either way.
    ''' </summary>
    Private Sub ValidateEntryCode(ByVal code As String)
        If code = StringTable2.GetString(9452) Then
            gridViewHis.Rows.Remove(gridViewHis.CurrentRow)
            CalculateCashDetail()
        End If
        txtCode.Focus()
    End Sub

End Class
