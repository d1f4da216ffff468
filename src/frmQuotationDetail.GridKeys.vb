' Handles keys typed in the quotation detail grid. F1, F4 and Enter run a quantity entry step (F4
' adds price) for the current row. The entered result is then checked against the SB1100 quantity
' and unit columns and against ValidateUnit, and the row is removed through DeleteRowFromGridDet
' when any check fails. The entry steps and these handlers share FrmInsertQuantityTag and
' FrmInsertQuantityPriceTag: each path sets a tag before the step and clears it afterwards, so no
' value carries into the next key. Both handlers first reactivate this form while any frmProduct
' window is open.
Imports System.Data.SqlClient
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo


Partial Public Class frmQuotationDetail
    Inherits System.Windows.Forms.Form

#Region " Functions/Subs "
    ''' <summary>
    ''' At most one key branch runs, and each ends with Exit Sub so later key tests are skipped.
    ''' Deletion only happens after ValidateRow has passed for UQR. The row is kept only if the tag
    ''' value does not exceed the SB1100 quantity, matches its unit case-insensitively, and
    ''' ValidateUnit agrees.
    ''' </summary>
    Private Sub HandleDetailKeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles dgvData.KeyDown
        Dim ProdFrmOpen As Boolean = (From P As frmProduct In My.Application.OpenForms.OfType(Of frmProduct)()).Any
        If ProdFrmOpen = True Then Activate()

        If e.KeyCode = Keys.F1 Then
            If ValidateRow(UQR) = True Then
                Dim Err As Boolean = False
                FrmInsertQuantityTag = ""
                ' The tag is seeded with GRDTAG when GRDSerieTag is set. The checks below read
                ' whatever the tag holds once f_frmInsertQuantity returns.
                If GRDSerieTag = True Then FrmInsertQuantityTag = "GRDTAG"
                f_frmInsertQuantity(Me)
                ' Val reads the leading number of the tag as a Double, so "5" gives 5 and text
                ' without leading digits gives 0. A result of 5 against a stock quantity of 3
                ' marks the row for deletion.
                If Val(FrmInsertQuantityTag) > SB1100.Cells(_SC100_Stock.colQty1_SC100) OrElse UCase(SB1100.Cells(_SC100_Stock.colUnit1_SC100)) <> UCase(FrmInsertQuantityTag) Then
                    Err = True
                Else
                    If ValidateUnit(CType(RowEdit.Cells(UG010002Quotation.colDESI01001_GridDet), String), CType(RowEdit.Cells(UG010002Quotation.colDESI02001_GridDet), String), FrmInsertQuantityTag, SB1100.Cells(_SC100_Stock.colUnit1_SC100), CType(RowEdit.Cells(UG010002Quotation.colIDUN100_GridDet), String), SB1100.Cells(_SC100_Stock.colIDUN100_SC100)) = False Then Err = True
                End If
                If Err Then DeleteRowFromGridDet(UQR)
            End If
            ' Cleared even when ValidateRow failed, so the next key starts from an empty tag.
            FrmInsertQuantityTag = ""
            Exit Sub
        ElseIf e.KeyCode = Keys.F4 Then
            If ValidateRow(UQR) = True Then
                Dim Err As Boolean = False
                FrmInsertQuantityPriceTag = ""
                If GRDSerieTag = True Then FrmInsertQuantityPriceTag = "GRDTAG"
                ' Same flow as F1, but it goes through the quantity-and-price step and its own
                ' tag.
                f_frmInsertQuantityPrice(Me)
                If Val(FrmInsertQuantityPriceTag) > SB1100.Cells(_SC100_Stock.colQty1_SC100) OrElse UCase(SB1100.Cells(_SC100_Stock.colUnit1_SC100)) <> UCase(FrmInsertQuantityPriceTag) Then
                    Err = True
                Else
                    If ValidateUnit(CType(RowEdit.Cells(UG010002Quotation.colDESI01001_GridDet), String), CType(RowEdit.Cells(UG010002Quotation.colDESI02001_GridDet), String), FrmInsertQuantityPriceTag, SB1100.Cells(_SC100_Stock.colUnit1_SC100), CType(RowEdit.Cells(UG010002Quotation.colIDUN100_GridDet), String), SB1100.Cells(_SC100_Stock.colIDUN100_SC100)) = False Then Err = True
                End If
                If Err Then DeleteRowFromGridDet(UQR)
            End If
            FrmInsertQuantityPriceTag = ""
            Exit Sub
        End If

        ' Enter takes this path only when the first character of the DESI03001 cell equals 9. For
        ' example, "9123" qualifies and "8123" does not. Unlike F1, no GRDTAG marker is seeded.
        If e.KeyCode = Keys.Enter AndAlso Mid(CType(RowEdit.Cells(UG010002Quotation.colDESI03001_GridDet), String), 1, 1) = 9 Then
            If ValidateRow(UQR) = True Then
                Dim Err As Boolean = False
                FrmInsertQuantityTag = ""
                f_frmInsertQuantity(Me)
                If Val(FrmInsertQuantityTag) > SB1100.Cells(_SC100_Stock.colQty1_SC100) OrElse UCase(SB1100.Cells(_SC100_Stock.colUnit1_SC100)) <> UCase(FrmInsertQuantityTag) Then
                    Err = True
                Else
                    If ValidateUnit(CType(RowEdit.Cells(UG010002Quotation.colDESI01001_GridDet), String), CType(RowEdit.Cells(UG010002Quotation.colDESI02001_GridDet), String), FrmInsertQuantityTag, SB1100.Cells(_SC100_Stock.colUnit1_SC100), CType(RowEdit.Cells(UG010002Quotation.colIDUN100_GridDet), String), SB1100.Cells(_SC100_Stock.colIDUN100_SC100)) = False Then Err = True
                End If
                If Err Then DeleteRowFromGridDet(UQR)
            End If
            FrmInsertQuantityTag = ""
            Exit Sub
        End If

    End Sub

    Private Sub HandleDetailKeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles dgvData.KeyPress
        Dim ProdFrmOpen As Boolean = (From P As frmProduct In My.Application.OpenForms.OfType(Of frmProduct)()).Any
        If ProdFrmOpen = True Then Activate()

        ' The two empty branches leave '+' on a non-numeric code and Enter on a CRITLIST code
        ' without any action here.
        If IsNumeric(CType(RowEdit.Cells(UG010002Quotation.colDESI03001_GridDet), String)) = False AndAlso e.KeyChar = Chr(43) Then
        ElseIf IsNumeric(CType(RowEdit.Cells(UG010002Quotation.colDESI03001_GridDet), String)) = False AndAlso UCase(CType(RowEdit.Cells(UG010002Quotation.colDESI03001_GridDet), String)) = "CRITLIST" AndAlso e.KeyChar = Chr(13) Then
        ElseIf e.KeyChar = Chr(13) Then
            If ValidateRow(UQR) = True Then
                Dim Err As Boolean = False

                'call calc
                FrmInsertQuantityPriceTag = "CALC"
                ' Both tags hold CALC while ConvertCalc evaluates the text of the second child
                ' control of the active ReportGrid. Both are cleared after the checks.
                FrmInsertQuantityTag = "CALC"
                Dim Qty = ConvertCalc(Me, ReportGrid(GridEdit).GetChildAt(1).Text)
                ' The unit is the last character of that grid's Name, so a name ending in "2"
                ' yields "2". It is compared as-is with the upper-cased stock unit.
                Dim Unit = CType(ReportGrid(GridEdit).Name.Substring(ReportGrid(GridEdit).Name.Length - 1), String)
                If String.IsNullOrEmpty(Unit) Then Unit = "1"
                If Qty > SB1100.Cells(_SC100_Stock.colQty1_SC100) OrElse _
                    Unit <> UCase(SB1100.Cells(_SC100_Stock.colUnit1_SC100)) Then
                    Err = True
                Else
                    If ValidateUnit(CType(RowEdit.Cells(UG010002Quotation.colDESI01001_GridDet), String), CType(RowEdit.Cells(UG010002Quotation.colDESI02001_GridDet), String), Unit, _
                                    SB1100.Cells(_SC100_Stock.colUnit1_SC100), CType(RowEdit.Cells(UG010002Quotation.colIDUN100_GridDet), String), SB1100.Cells(_SC100_Stock.colIDUN100_SC100)) = False Then Err = True
                End If
                If Err Then DeleteRowFromGridDet(UQR)
            End If

            ' Both tags are reset whether or not the row was validated or deleted.
            FrmInsertQuantityTag = ""
            FrmInsertQuantityPriceTag = ""
        End If


    End Sub


#End Region


End Class
