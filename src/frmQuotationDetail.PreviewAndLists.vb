' Drives the quotation form's preview tab and several input helpers. PreviewQuotation runs one of
' four report layouts, chosen by the document-type combo, and loads the result into the viewer.
' The two combo double-click handlers show the active document's query dialog. When DatabaseModule
' then reports an open reader, they rebind the billing-name or price-list choices, and edit mode
' narrows them by _pendingTicks. The key handlers pass Enter on to SetNextControlFocus, the
' price-list text toggles Save and Print, and the VAT checkbox shows or hides the VAT columns
' before totals are recalculated.
Imports BelriRia.clsTransaction
Imports BelriRia.clsCommon
Imports Support
Partial Public Class frmQuotationDetail
    Inherits System.Windows.Forms.Form


    Private Sub PreviewQuotation(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        ' An empty grid means there is nothing to preview, so the user is told to save and is sent
        ' back to the item code box.
        If Me.detailGrid.RowCount = 0 Then
            MessageBox.Show(mmsgRsPleaseSaved, ApplicationTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.txtItemCode.Focus()
        Else
            Try
                ' The customer name is trimmed and its apostrophes are stripped, and the result is
                ' written back into the combo before any report is built.
                Me.cboCustomerName.Text = Trim(Me.cboCustomerName.Text).Replace("'", "")
                ' Indexes 0 to 3 each pick one layout class, and each is run the same way. Any
                ' other index, including -1 when nothing is selected, matches no case, so the
                ' viewer keeps its current document while the tab still switches.
                Select Case _documentTypeComboBox.SelectedIndex
                    Case 0
                        Dim objReport As arQuotationA4

                        objReport = New arQuotationA4

                        objReport.Run()
                        Me.arvSpreeViewer.Document = objReport.Document
                        Me.arvSpreeViewer.ReportViewer.Zoom = 1.0F
                    Case 1
                        Dim objReport As arQuotationA401

                        objReport = New arQuotationA401

                        objReport.Run()
                        Me.arvSpreeViewer.Document = objReport.Document
                        Me.arvSpreeViewer.ReportViewer.Zoom = 1.0F
                    Case 2
                        Dim objReport As arQuotationA402

                        objReport = New arQuotationA402

                        objReport.Run()
                        Me.arvSpreeViewer.Document = objReport.Document
                        Me.arvSpreeViewer.ReportViewer.Zoom = 1.0F
                    Case 3
                        Dim objReport As arQuotationA403

                        objReport = New arQuotationA403

                        objReport.Run()
                        Me.arvSpreeViewer.Document = objReport.Document
                        Me.arvSpreeViewer.ReportViewer.Zoom = 1.0F
                End Select

                ' This is reached only when the report ran without throwing, so the user lands on
                ' the newly filled preview.
                Me.tabQuotation.SelectedTab = Me.tabPagePreview
            Catch Ex As Exception
                MessageBox.Show(Ex.Message, ApplicationTitle, MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
            End Try
        End If

    End Sub

    Private Sub LoadComboData(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBillingName.DoubleClick
        Dim objChanged As DialogResult

        DatabaseModule.Caption = mconQueryNone

        ' The dialog's result is not inspected; whether rebinding happens depends only on
        ' DatabaseModule.IsReaderOpen afterwards.
        objChanged = ReportContext.ActiveDocument.QueryDialog.ShowDialog()

        If DatabaseModule.IsReaderOpen Then
            Dim strSQL As String

            If _isEditMode = True Then
                cboBillingName.Text = String.Empty

                _comboBoxData.ComboBoxBind(cboBillingName, sqlQuotationBillingName, _
                            mconFieldQuotationMasterBillingName, mconFieldBillingName)

                ' ValueMember is cleared and DisplayMember is set before DataSource is assigned.
                ' This way the table from GetTable, filtered by _pendingTicks, is shown by its
                ' billing-name column instead of using the bind done just above.
                cboBillingName.ValueMember = Nothing
                cboBillingName.DisplayMember = mconFieldQuotationMasterBillingName
                cboBillingName.DataSource = _dataBase.GetTable(mconSQLGetCustomerBillingName, _pendingTicks)
            Else
                _comboBoxData.ComboBoxBind(cboBillingName, sqlQuotationBillingName, _
                            mconFieldQuotationMasterBillingName, mconFieldBillingName)
            End If

        End If
    End Sub

    Private Sub ValidateNumericKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Only character 13 is acted on. Since Keys.Enter is also 13, Handled evaluates to False,
        ' so the key is not swallowed and focus moves on. Other characters pass through untouched.
        If Asc(e.KeyChar) = 13 Then
            e.Handled = (Asc(e.KeyChar) <> Keys.Enter)

            SetNextControlFocus(sender)
        End If
    End Sub

    ''' <summary>
    ''' This uses the same Enter handling as ValidateNumericKeyPress; no decimal filtering is done
    ''' here.
    ''' </summary>
    Private Sub ValidateDecimalKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) = 13 Then
            e.Handled = (Asc(e.KeyChar) <> Keys.Enter)

            SetNextControlFocus(sender)
        End If
    End Sub

    Private Sub ShowQuotationRange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpDateQuotation.ValueChanged, dtpDateDue.ValueChanged
        ' The day count is recomputed from the text of dtpFromDate and dtpToDate whenever the
        ' quotation or due date changes. CDate parses that text in the current culture.
        Me.lblDayCount.Text = StringDateHelpers.FormatDayDifference(CDate(Me.dtpFromDate.Text), CDate(Me.dtpToDate.Text))
    End Sub

    Private Sub FilterIntegerKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) = 13 Then
            e.Handled = (Asc(e.KeyChar) <> Keys.Enter)

            SetNextControlFocus(sender)
        Else
            ' Apart from Enter, only digits and control characters such as Backspace get through.
            ' For example, '5' is kept, while '.', '-' or a letter is dropped.
            e.Handled = Not (Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar))
        End If
    End Sub

    Private Sub LoadPriceComboData(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPriceList.DoubleClick
        Dim objChanged As DialogResult

        DatabaseModule.Caption = "Price List"

        objChanged = ReportContext.ActiveDocument.QueryDialog.ShowDialog()

        If DatabaseModule.IsReaderOpen Then
            Dim strSQL As String

            ' In edit mode the combo is bound to every price list and then bound again with a
            ' query limited to CustomerID equal to _pendingTicks. Outside edit mode only the
            ' unfiltered bind happens.
            If _isEditMode = True Then
                cboPriceList.Text = String.Empty

                _comboBoxData.ComboBoxBind(cboPriceList, "SELECT PriceListID, PriceListName FROM tblPriceList", _
                            "PriceListName", "PriceListID")

                strSQL = "SELECT PriceListID, PriceListName FROM tblPriceList WHERE CustomerID = " & CStr(_pendingTicks)
                _comboBoxData.ComboBoxBind(cboPriceList, strSQL, _
                        "PriceListName")
            Else
                _comboBoxData.ComboBoxBind(cboPriceList, "SELECT PriceListID, PriceListName FROM tblPriceList", _
                            "PriceListName", "PriceListID")
            End If

        End If
    End Sub

    Private Sub OnNavigationKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            ' KeyCode is Enter here, so Handled becomes False. Every other key explicitly keeps
            ' its key-press event.
            e.Handled = (CInt(e.KeyCode) <> Keys.Enter)
            SetNextControlFocus(sender)
        Else
            e.SuppressKeyPress = False
        End If
    End Sub

    Private Sub UpdateButtonStates(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPriceList.TextChanged
        ' This is an exact, case-sensitive match: only "Standard" enables Save and disables Print.
        ' Any other text, including an empty box, does the reverse.
        If cboPriceList.Text = "Standard" Then
            Me.cmdSave.Enabled = True
            Me.cmdPrint.Enabled = False
        Else
            Me.cmdSave.Enabled = False
            Me.cmdPrint.Enabled = True
        End If
    End Sub

    Private Sub OnGridKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            ' The grid uses the same Enter-to-next-control rule as OnNavigationKeyDown.
            e.Handled = (CInt(e.KeyCode) <> Keys.Enter)
            SetNextControlFocus(sender)
        Else
            e.SuppressKeyPress = False
        End If
    End Sub

    Private Sub OnDetailLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub OnDetailShown(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub OnDetailClosed(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub OnGridCellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub ApplyVisibilityRules(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowVat.CheckedChanged
        ' Both VAT columns are looked up by name, so they must exist in the grid. Totals are
        ' recalculated afterwards, whichever way the box changed.
        If Me.chkShowVat.Checked Then
            Me.detailGrid.Columns("VatPercent").Visible = True
            Me.detailGrid.Columns("VatAmount").Visible = True
        Else
            Me.detailGrid.Columns("VatPercent").Visible = False
            Me.detailGrid.Columns("VatAmount").Visible = False
        End If
        CalculateTotals()
    End Sub
End Class
