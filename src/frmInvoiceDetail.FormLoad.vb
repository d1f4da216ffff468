' Loads and shows one invoice when the form opens, choosing the source form from shared flags in
' DatabaseModule and AppFlags. A set IsExported flag takes the invoice from the
' quotation-to-invoice form, and a set IsFiltered flag takes it from the cash-to-invoice form.
' When neither flag is set, the invoice comes from the main invoice form, unless a new invoice is
' being added. Each of these paths reads the invoice id from the first column of the focused grid
' row and fills the screen with RecordToScreen. The form then loads customer-name suggestions
' through a query into the shared DataSet.
Imports System.Data.SqlClient
Imports Support

Partial Class frmInvoiceDetail
    Inherits System.Windows.Forms.Form

    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Rebuilds the font at size 16 while keeping the current family, style, unit and character
        ' set.
        Me.Font = New System.Drawing.Font(Font.FontFamily.Name, CSng(16 * 1), Font.Style, Font.Unit, Font.GdiCharSet)
        ' Lets the form see key presses before the focused control does.
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = True
        Me.FormBorderStyle = FormBorderStyle.FixedSingle

        Call InitializeInvoiceGrid()
        Call LoadInvoiceDetail3()

        _searchProductButton.Visible = False
        tmrFocus.Enabled = True
        tmrSearch.Enabled = False

        Call LoadPrintOptions()
        Call ConfigureComboBoxes()
        Call LayoutPrimaryComboBox()
        Call LayoutSecondaryComboBox()

        Dim toolTip As ToolTip = New ToolTip()
        toolTip.SetToolTip(_saveButton, "")
        toolTip.SetToolTip(_previewButton, "")
        toolTip.SetToolTip(_closeButton, "")

        ' Because the ElseIf order checks IsExported first, the exported path wins when both flags
        ' are set, and IsFiltered then stays set.
        If DatabaseModule.IsExported = False And DatabaseModule.IsFiltered = False Then
            _isAdding = DatabaseModule.IsDataLoaded
            If _isAdding Then
                ' For a new invoice no record is read, so New is hidden and product search is
                ' shown instead.
                If AppFlags.IsNewInvoice = True Then
                    btnNew.Enabled = False
                    btnNew.Visible = False
                    _searchProductButton.Visible = True
                    btnEdit.Visible = False
                    _cmbCustomer.BackColor = RecordStore.Defaults.DisabledBackColor
                Else
                    With My.Forms.frmInvoiceMain
                        ' CStr then CLng throws an InvalidCastException if the first cell is empty
                        ' or not numeric.
                        _invoiceId = CLng(CStr(.dgv.GetRowCellValue(.dgv.FocusedRowHandle, .dgv.Columns(0))))
                    End With
                    Call RecordToScreen()
                    Me.Refresh()
                    btnNew.Enabled = True
                    btnNew.Visible = True
                End If
            Else
                With My.Forms.frmInvoiceMain
                    _invoiceId = CLng(CStr(.dgv.GetRowCellValue(.dgv.FocusedRowHandle, .dgv.Columns(0))))
                End With
                Call RecordToScreen()
                Me.Refresh()
                btnNew.Enabled = True
                btnNew.Visible = True
            End If
        ElseIf DatabaseModule.IsExported Then
            _isAdding = False
            With My.Forms.frmQuotationToInvoice
                _invoiceId = CLng(CStr(.GridView9.GetRowCellValue(.GridView9.FocusedRowHandle, .GridView9.Columns(0))))
            End With
            Call RecordToScreen()
            btnNew.Enabled = False
            btnNew.Visible = False
            Me.Activate()
            ' Cleared after use, so the next load of this form takes another path unless the flag
            ' is set again.
            DatabaseModule.IsExported = False
            btnEdit.Visible = False
            _dateInvoicePicker.EditValue = _dateInvoicePicker.DateTime
            _dateDuePicker.EditValue = _dateDuePicker.Text
        ElseIf DatabaseModule.IsFiltered Then
            _isAdding = False
            With My.Forms.frmCashToInvoice
                _invoiceId = CLng(CStr(.SplitsView.GetRowCellValue(.SplitsView.FocusedRowHandle, .SplitsView.Columns(0))))
            End With
            Call RecordToScreen()
            btnNew.Enabled = False
            btnNew.Visible = False
            Me.Refresh()
            lblCountryCode.Text = ""
            lblCustomerName.Text = ""
            ' Cleared after use, like IsExported in the branch above.
            DatabaseModule.IsFiltered = False
        End If

        chkCash.Visible = True
        ' Cleared after every screen value above has been set.
        AppFlags.IsModified = False

        _customerNameTextBox.AutoCompleteMode = AutoCompleteMode.Suggest
        _customerNameTextBox.AutoCompleteSource = AutoCompleteSource.CustomSource

        Dim words As AutoCompleteStringCollection = New AutoCompleteStringCollection()
        ' The collection is filled before it is assigned as the text box's custom source.
        Call LoadAutoCompleteItems(words)
        _customerNameTextBox.AutoCompleteCustomSource = words

    End Sub
    Private Sub LoadAutoCompleteItems(ByVal items As AutoCompleteStringCollection)

        ' A new DataSet replaces the shared one, so Tables(0) holds only this query's result.
        DatabaseModule.DataSet = New DataSet()

        ' An already open connection is reused. It is closed after the fill, whether or not it succeeds.
        If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()

        Try

            If chkCash.Checked = True Then
                DatabaseModule.Command = New System.Data.OleDb.OleDbCommand("", DatabaseModule.Connection)
            Else
                DatabaseModule.Command = New System.Data.OleDb.OleDbCommand("", DatabaseModule.Connection)
            End If

            DatabaseModule.Adapter = New System.Data.OleDb.OleDbDataAdapter(DatabaseModule.Command)
            DatabaseModule.Adapter.Fill(DatabaseModule.DataSet)
            DatabaseModule.Adapter.Dispose()
            DatabaseModule.Command.Dispose()
            DatabaseModule.Connection.Close()

            ' Each row's second column becomes one suggestion. If a value is DBNull, CType throws,
            ' the catch shows the message, and the rows already added stay in the list.
            For Each row As DataRow In DatabaseModule.DataSet.Tables(0).Rows
                items.Add(CType(row(1), String))
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' This runs whether or not the fill throws, so the adapter and command are disposed
            ' and the connection is closed on both paths.
            If DatabaseModule.Adapter IsNot Nothing Then DatabaseModule.Adapter.Dispose()
            If DatabaseModule.Command IsNot Nothing Then DatabaseModule.Command.Dispose()
            DatabaseModule.Connection.Close()
        End Try
    End Sub

End Class
