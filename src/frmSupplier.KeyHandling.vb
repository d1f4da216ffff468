' Handles keyboard and click events for the supplier form. Key-press handlers on its text boxes
' compare each typed character with a code read from ResourceReader. On a match they swallow the
' key and move focus, either to a named box or by sending the StringTable2 sequence through
' SendKeys; other characters are kept or blocked by a StringDateHelpers test. The province button
' opens frmManageDetail modally, then refills cmbState through clsMasters using the shared
' _comboData. Load binds GridControl1 to LoadSuppliers, while the group-sale button rebinds it to
' LoadSupplierTable and adds footer and group summaries.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports Support

Partial Public Class frmSupplier
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Passed to clsMasters in both branches of OnProvinceClick; nothing in this file assigns it.
    ''' </summary>
    Private _comboData As clsComboBoxData

    Private Sub ValidateSupplierKeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPostCode.KeyPress
        If IsManualZipCodeEntry Then
            e.Handled = ResourceReader.ReadInt32(141844) <> 0
        Else
            e.Handled = ResourceReader.ReadInt32(141848) <> 0
        End If

        ' A matching character is swallowed and focus goes to txtPhone; any other character is
        ' kept or blocked by IsWeekendDay applied to its character code.
        If Asc(e.KeyChar) = ResourceReader.ReadInt32(141852) Then
            e.Handled = ResourceReader.ReadInt32(141856) <> 0
            txtPhone.Focus()
        Else
            e.Handled = StringDateHelpers.IsWeekendDay(Asc(e.KeyChar))
        End If
    End Sub

    ''' <summary>
    ''' On a matching key code, SaveSupplierClicked runs with this sender and KeyEventArgs before
    ''' the key is marked handled. txtCusDiscount also has a KeyPress handler, and KeyDown fires
    ''' before KeyPress for the same keystroke.
    ''' </summary>
    Private Sub HandleEnterKeyDown(sender As Object, e As KeyEventArgs) Handles txtCusDiscount.KeyDown
        If e.KeyCode = ResourceReader.ReadInt32(141860) Then
            Me.SaveSupplierClicked(sender, e)
            e.Handled = ResourceReader.ReadInt32(141864) <> 0
        End If
    End Sub

    Private Sub OnProvinceClick(sender As Object, e As EventArgs) Handles btnProvince.Click
        DatabaseModule.Caption = StringTable2.GetString(62543)
        ' ShowDialog blocks, so the state list is reloaded only after the list window has closed.
        My.Forms.frmManageDetail.ShowDialog()
        ' The state list is reloaded only if DatabaseModule.IsReaderOpen is true once the dialog
        ' has returned.
        If DatabaseModule.IsReaderOpen Then
            Dim stateName As String
            ' _isEditing is turned into 1 or 0 and compared with a stored number. In the matching
            ' branch the list is reloaded and then a value is reselected; otherwise the list is
            ' only reloaded.
            If If(_isEditing, 1, 0) = ResourceReader.ReadInt32(141868) Then
                cmbState.Text = String.Empty
                clsMasters.SelectComboBoxData(_comboData, cmbState, StringTable2.GetString(53489), StringTable2.GetString(53512), StringTable2.GetString(53537))
                ' The value to select is a string-table prefix joined to _pendingKey. For example,
                ' a prefix P with a pending key of 12 makes clsMasters look for P12 in the field
                ' named by the 53512 lookup.
                stateName = StringTable2.GetString(277412) & _pendingKey
                clsMasters.SelectComboBoxValue(_comboData, cmbState, stateName, StringTable2.GetString(53512))
            Else
                clsMasters.SelectComboBoxData(_comboData, cmbState, StringTable2.GetString(53489), StringTable2.GetString(53512), StringTable2.GetString(53537))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Setting SuppressKeyPress also stops the KeyPress event, so the key never reaches the box.
    ''' SendKeys then delivers the string-table sequence to whichever control has focus.
    ''' </summary>
    Private Sub HandleKeyDownToNext(sender As Object, e As KeyEventArgs) Handles txtSupplierID.KeyDown
        If e.KeyCode = ResourceReader.ReadInt32(141872) Then
            e.SuppressKeyPress = ResourceReader.ReadInt32(141876) <> 0
            SendKeys.Send(StringTable2.GetString(11733))
        End If
    End Sub

    ''' <summary>
    ''' Telephone, mobile and facsimile boxes form a chain: a matching key in txtTelephone goes to
    ''' txtMobile, txtMobile goes to txtFax, and txtFacsimile goes to txtEmail.
    ''' </summary>
    Private Sub ValidateFirstFieldKeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTelephone.KeyPress
        If Asc(e.KeyChar) = ResourceReader.ReadInt32(141880) Then
            e.Handled = ResourceReader.ReadInt32(141884) <> 0
            txtMobile.Focus()
        Else
            e.Handled = StringDateHelpers.IsWeekendDay(Asc(e.KeyChar))
        End If
    End Sub

    Private Sub ValidateSecondFieldKeyPress(sender As Object, e As KeyPressEventArgs) Handles txtMobile.KeyPress
        If Asc(e.KeyChar) = ResourceReader.ReadInt32(141888) Then
            e.Handled = ResourceReader.ReadInt32(141892) <> 0
            txtFax.Focus()
        Else
            e.Handled = StringDateHelpers.IsWeekendDay(Asc(e.KeyChar))
        End If
    End Sub

    Private Sub ValidateThirdFieldKeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFacsimile.KeyPress
        If Asc(e.KeyChar) = ResourceReader.ReadInt32(141896) Then
            e.Handled = ResourceReader.ReadInt32(141900) <> 0
            txtEmail.Focus()
        Else
            e.Handled = StringDateHelpers.IsWeekendDay(Asc(e.KeyChar))
        End If
    End Sub

    Private Sub MoveFocusOnKeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSupplierName.KeyPress
        If Asc(e.KeyChar) = ResourceReader.ReadInt32(141904) Then
            e.Handled = ResourceReader.ReadInt32(141908) <> 0
            SendKeys.Send(StringTable2.GetString(11733))
        Else
            e.Handled = StringDateHelpers.IsWeekendDay(Asc(e.KeyChar))
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other boxes, txtCusDiscount filters non-matching characters with
    ''' IsSignedDigitCode rather than IsWeekendDay.
    ''' </summary>
    Private Sub MoveFocusOnKeyPressAlt(sender As Object, e As KeyPressEventArgs) Handles txtCusDiscount.KeyPress
        If Asc(e.KeyChar) = ResourceReader.ReadInt32(141912) Then
            e.Handled = ResourceReader.ReadInt32(141916) <> 0
            SendKeys.Send(StringTable2.GetString(11733))
        Else
            e.Handled = StringDateHelpers.IsSignedDigitCode(Asc(e.KeyChar))
        End If
    End Sub

    Private Sub MoveFocusOnEnterKeyPress(sender As Object, e As KeyPressEventArgs) Handles txtContactPerson.KeyPress
        If Asc(e.KeyChar) = ResourceReader.ReadInt32(141920) Then
            e.Handled = ResourceReader.ReadInt32(141924) <> 0
            SendKeys.Send(StringTable2.GetString(11733))
        Else
            e.Handled = StringDateHelpers.IsWeekendDay(Asc(e.KeyChar))
        End If
    End Sub

    Private Sub MoveFocusOnTabKeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAddress.KeyPress
        If Asc(e.KeyChar) = ResourceReader.ReadInt32(141928) Then
            e.Handled = ResourceReader.ReadInt32(141932) <> 0
            SendKeys.Send(StringTable2.GetString(11733))
        Else
            e.Handled = StringDateHelpers.IsWeekendDay(Asc(e.KeyChar))
        End If
    End Sub

    Private Sub MoveFocusOnSpaceKeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAmphur.KeyPress
        If Asc(e.KeyChar) = ResourceReader.ReadInt32(141936) Then
            e.Handled = ResourceReader.ReadInt32(141940) <> 0
            SendKeys.Send(StringTable2.GetString(11733))
        Else
            e.Handled = StringDateHelpers.IsWeekendDay(Asc(e.KeyChar))
        End If
    End Sub

    Private Sub OnNoOpClick(sender As Object, e As EventArgs)
    End Sub

    Private Sub OnFormInitialize(sender As Object, e As EventArgs) Handles Me.Load
        ' The grid is bound first, its columns are configured next, and
        ' mdlGeneral.InitializeControls then runs over the whole form.
        GridControl1.DataSource = LoadSuppliers(ResourceReader.ReadInt32(141944) <> 0, ResourceReader.ReadInt32(141948))
        InitializeGridColumns()
        mdlGeneral.InitializeControls(Me)
    End Sub

    Private Sub ConfigureGroupSummary(sender As Object, e As EventArgs) Handles btnItemGroupSale.Click
        ' Columns are set up before the new table is bound. BestFitColumns runs after binding, so
        ' widths follow the loaded rows.
        InitializeGridColumns2()
        GridControl1.DataSource = LoadSupplierTable(ResourceReader.ReadInt32(141952) <> 0, ResourceReader.ReadInt32(141956))
        GridView1.BestFitColumns()
        GridView1.OptionsView.ShowFooter = ResourceReader.ReadInt32(141960) <> 0
        GridView1.OptionsView.GroupFooterShowMode = CType(ResourceReader.ReadInt32(141964), GroupFooterShowMode)

        Dim amountColumn As New GridColumn()
        ' The amount field gets a footer summary and a group summary of a stored type, so totals
        ' appear both under the grid and under each group.
        amountColumn = GridView1.Columns(StringTable2.GetString(68370))
        amountColumn.SummaryItem.SummaryType = CType(ResourceReader.ReadInt32(141968), SummaryItemType)
        amountColumn.SummaryItem.DisplayFormat = StringTable2.GetString(75023)
        amountColumn.DisplayFormat.FormatType = CType(ResourceReader.ReadInt32(141972), FormatType)
        GridView1.GroupSummary.Add(CType(ResourceReader.ReadInt32(141976), SummaryItemType), StringTable2.GetString(68370))

        Dim countColumn As New GridColumn()
        ' The second field gets the same pair of footer and group summaries, with its own display
        ' format.
        countColumn = GridView1.Columns(StringTable2.GetString(232355))
        countColumn.SummaryItem.SummaryType = CType(ResourceReader.ReadInt32(141980), SummaryItemType)
        countColumn.SummaryItem.DisplayFormat = StringTable2.GetString(31559)
        GridView1.GroupSummary.Add(CType(ResourceReader.ReadInt32(141984), SummaryItemType), StringTable2.GetString(232355))

        ' Print and export button visibility is set last, from stored flags, once the grid is
        ' built.
        btnPrint.Visible = ResourceReader.ReadInt32(141988) <> 0
        btnExport.Visible = ResourceReader.ReadInt32(141992) <> 0
    End Sub

End Class
