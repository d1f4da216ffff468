' Product form handlers for two add-item buttons that refill the brand and type combos, keyboard
' handling that turns Enter into Tab and filters numeric input, and the Load handler that groups
' the product grid. The combo handlers rely on shared module state: they set the caption, clear
' IsReaderOpen, show a modal dialog, and refill only if the flag is True afterwards. Several
' handlers carry no Handles clause here and only run if wired elsewhere.
Imports Support
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data

Partial Public Class frmProduct
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub AddFirstComboItem(ByVal sender As Object, ByVal e As System.EventArgs)
        DatabaseModule.Caption = strModuleCaption
        ' Reset before the dialog so a True value afterwards can only come from something done
        ' while the dialog was open; a stale True would refill the combo even when nothing was
        ' added.
        DatabaseModule.IsReaderOpen = False

        ReportContext.ActiveDocument.ObjDisplayMsg.ShowDialog()

        If DatabaseModule.IsReaderOpen Then
            Dim strNewItem As String
            ' When editing, the combo is cleared and refilled from tbl_Products, then called again
            ' with the brand field and current product id joined by a space, so the edited
            ' product's entry is handled after the refill.
            If _isEditing = True Then
                cmbBrand.Text = String.Empty
                _comboBoxData.FillCmbMaster(cmbBrand, DatabaseTableMaster.tbl_Products, strBrand, strProdID)
                strNewItem = strBrand & " " & _productId
                _comboBoxData.FillCmbMaster(cmbBrand, strNewItem, strBrand)
            Else
                _comboBoxData.FillCmbMaster(cmbBrand, DatabaseTableMaster.tbl_Products, strBrand, strProdID)
            End If
        End If
    End Sub

    Private Sub AddSecondComboItem(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProductType.Click
        DatabaseModule.Caption = strModuleCaption
        ' Same flow as AddFirstComboItem, applied to cmbType with the product field instead of the
        ' brand field.
        DatabaseModule.IsReaderOpen = False

        ReportContext.ActiveDocument.ObjDisplayMsg.ShowDialog()

        If DatabaseModule.IsReaderOpen Then
            Dim strNewItem As String
            If _isEditing = True Then
                cmbType.Text = String.Empty
                _comboBoxData.FillCmbMaster(cmbType, DatabaseTableMaster.tbl_Products, strProduct, strProdID)
                strNewItem = strProduct & " " & _productId
                _comboBoxData.FillCmbMaster(cmbType, strNewItem, strProduct)
            Else
                _comboBoxData.FillCmbMaster(cmbType, DatabaseTableMaster.tbl_Products, strProduct, strProdID)
            End If
        End If
    End Sub

    Private Sub FilterKeyPress2(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Character code 13 is Enter; it is swallowed and replaced by a Tab keystroke so focus
        ' moves to the next control.
        If Asc(e.KeyChar) = 13 Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        Else
            ' Any other key is swallowed whenever this helper returns True for its character code.
            e.Handled = StringDateHelpers.IsWeekendDay(Asc(e.KeyChar))
        End If
    End Sub

    ''' <summary>
    ''' Shared by five text boxes so Enter advances focus like Tab on each of them.
    ''' </summary>
    Private Sub HandleEnterKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtItemCode.KeyDown, txtBarcode.KeyDown, txtProductName.KeyDown, txtSecondName.KeyDown, txtItemAlias.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub HandleTabKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub ValidateNumericKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPMPP.KeyPress
        Dim blnReject As Boolean
        ' blnEnter is reused below as a scratch flag for each test; only blnReject decides whether
        ' the key is swallowed.
        Dim blnEnter As Boolean = Asc(e.KeyChar) = 13

        If blnEnter Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        Else
            ' Allowed characters are digits, one decimal point, a minus sign and Backspace;
            ' anything else is rejected.
            blnEnter = ("0123456789.-" & ControlChars.Back).Contains(e.KeyChar.ToString()) = False
            If blnEnter Then
                blnReject = True
            Else
                ' A second point is refused, e.g. with text "12.5" a further "." is swallowed.
                blnEnter = e.KeyChar = "."c AndAlso txtPMPP.Text.Contains(".")
                If blnEnter Then
                    blnReject = True
                Else
                    ' Minus is only accepted with the caret at position 0, e.g. typing "-" into
                    ' "15" with the caret after "1" is rejected.
                    blnEnter = e.KeyChar = "-"c AndAlso txtPMPP.SelectionStart > 0
                    If blnEnter Then
                        blnReject = True
                    End If
                End If
            End If
            blnEnter = blnReject
            If blnEnter Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub ValidateDecimalKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPMGR.KeyPress
        Dim blnReject As Boolean
        ' Same rules as ValidateNumericKeyPress, applied to txtPMGR's own text and caret.
        Dim blnEnter As Boolean = Asc(e.KeyChar) = 13

        If blnEnter Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        Else
            blnEnter = ("0123456789.-" & ControlChars.Back).Contains(e.KeyChar.ToString()) = False
            If blnEnter Then
                blnReject = True
            Else
                blnEnter = e.KeyChar = "."c AndAlso txtPMGR.Text.Contains(".")
                If blnEnter Then
                    blnReject = True
                Else
                    blnEnter = e.KeyChar = "-"c AndAlso txtPMGR.SelectionStart > 0
                    If blnEnter Then
                        blnReject = True
                    End If
                End If
            End If
            blnEnter = blnReject
            If blnEnter Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub OnEmptyEventOne(sender As Object, e As System.EventArgs)

    End Sub

    Private Sub OnEmptyEventTwo(sender As Object, e As System.EventArgs)

    End Sub

    Private Sub OnEmptyEventThree(sender As Object, e As System.EventArgs)

    End Sub

    Private Sub OnEmptyEventFour(sender As Object, e As System.EventArgs)

    End Sub

    Private Sub LoadProductGrid(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Grid setup only runs when the main view already has rows; with an empty grid, buttons
        ' stay as designed and no grouping is applied.
        If TryCast(grdProductList.MainView, GridView).RowCount <> 0 Then
            RefreshProductGrid(False, 0)
            gvProductList.RefreshData()
            ' Clearing first keeps a repeated run from stacking duplicate count summaries.
            gvProductList.GroupSummary.Clear()
            cmdSave.Enabled = False
            cmdCancel.Enabled = False
            btnBrowse.Enabled = False
            ' Grouping by the brand column and hiding it shows each brand only as a group header
            ' rather than as a repeated cell.
            gvProductList.Columns(strBrand).GroupIndex = 0
            gvProductList.Columns(strBrand).Visible = False
            gvProductList.OptionsView.GroupFooterShowMode = GroupFooterShowMode.VisibleAlways
            Dim objSummaryItem As GridGroupSummaryItem = New GridGroupSummaryItem()
            objSummaryItem.FieldName = "ProductName"
            ' Each always-visible group footer shows the number of ProductName values in that
            ' brand group.
            objSummaryItem.SummaryType = SummaryItemType.Count
            gvProductList.GroupSummary.Add(objSummaryItem)
        End If
    End Sub

End Class
