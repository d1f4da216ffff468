Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Support

''' <summary>
''' The invoice window: a line worked out when a cell edit ends and the window's totals (discount,
''' VAT, grand total), lines moved up and down, Enter in its amount boxes, its linked options.
''' </summary>
Public Class InvoiceTests
    Implements IDisposable

    Private ReadOnly _path As String = WindowActions.DatabaseCopy()
    Private ReadOnly _messages As New MessageBoxAnswers()
    ' The window's Load reads the tax codes with SQL that names no table and fails; a message
    ' loop's handler reports it and the window stays open, as it does for the user.
    Private ReadOnly _onError As Threading.ThreadExceptionEventHandler = Sub(s, e) Return
    Private ReadOnly _invoice As frmInvoiceDetail

    Public Sub New()
        DatabaseModule.OpenConnection(_path)
        AddHandler Application.ThreadException, _onError
        _invoice = New frmInvoiceDetail()
        _invoice.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _invoice.Dispose()
        ReportContext.ActiveDocument.ConfirmPrompt = Nothing
        ' Load reads the invoice list's focused row through its default instance.
        Global.BelriRia.My.MyProject.Forms.frmInvoiceMain = Nothing
        RemoveHandler Application.ThreadException, _onError
        _messages.Dispose()
        DatabaseModule.Connection.Close()
        File.Delete(_path)
    End Sub

    Private Function AddLine(ParamArray cells() As String) As DataGridViewRow
        Dim grid As DataGridView = _invoice._dataGridView
        Dim row As DataGridViewRow = grid.Rows(grid.Rows.Add())
        For i As Integer = 0 To cells.Length - 1 Step 2
            row.Cells(cells(i)).Value = cells(i + 1)
        Next
        Return row
    End Function

    ''' <summary>Lines A, B and C; the function gives the grid's lines in order.</summary>
    Private Function AddLinesABC() As Func(Of String)
        For Each name As String In {"A", "B", "C"}
            AddLine("Description", name)
        Next
        Return Function() String.Join("", _invoice._dataGridView.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("Description").Value)))
    End Function

    ''' <summary>The grid's CellEndEdit, as when the user leaves an edited cell.</summary>
    Private Sub EndEdit(ByVal row As DataGridViewRow, ByVal column As String)
        Dim e As New DataGridViewCellEventArgs(_invoice._dataGridView.Columns(column).Index, row.Index)
        GetType(DataGridView).GetMethod("OnCellEndEdit", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(_invoice._dataGridView, New Object() {e})
    End Sub

    <Fact>
    Public Sub EditingAQuantityWorksOutTheLineAndTheInvoiceTotals()
        AddLine("col_GrossValue", "15")
        Dim line As DataGridViewRow = AddLine("col_Qty", "4", "col_UnitPrice", "2.5", "col_BillAmount", "10",
                                              "col_PrevAB", "3", "col_PrevRB", "2", "col_TaxPercent", "10", "col_AdditionalTax", "1")
        _invoice._discountTextBox.Text = "5"
        _invoice._vatRateTextBox.Text = "7"

        EndEdit(line, "col_Qty")

        ' Remaining 10 - 3 - 2 - 4; taxable 4 x 2.50; tax 10 x 2.50 at 10% plus 1; the gross cell
        ' ends as the taxable amount.
        Assert.Equal(1.0, line.Cells("col_RemainingQty").Value)
        Assert.Equal(10.0, line.Cells("col_TaxableAmt").Value)
        Assert.Equal(3.5, line.Cells("col_TaxAmt").Value)
        Assert.Equal(10.0, line.Cells("col_GrossValue").Value)
        ' Net 15 + 10, less the discount of 5, plus 7% VAT on 20.
        Assert.Equal("25.00", _invoice._netTotalTextBox.Text)
        Assert.Equal("1.40", _invoice._vatTextBox.Text)
        Assert.Equal("21.40", _invoice._grandTotalTextBox.Text)
        Assert.Empty(_messages.Shown)
    End Sub

    <Theory>
    <InlineData(False, False, "90.00", "10.00", "90.50")>
    <InlineData(True, False, "90.00", "10.00", "90.50")>
    <InlineData(False, True, "90.00", "8.89", "80.50")>
    Public Sub TheTotalsFollowTheDiscountKindTheSpecialDiscountTheRoundOffAndVatIncluded(percent As Boolean, vatIncluded As Boolean, net As String, vat As String, grand As String)
        ' A 10% discount of the net 90, or the amount 9 typed; a special discount of 1; tax at 12.5%
        ' on the 80 left, added to it or, with VAT included, taken out of it; a round-off of 0.5.
        Dim line As DataGridViewRow = AddLine("col_Qty", "3", "col_UnitPrice", "30", "col_BillAmount", "3",
                                              "col_PrevAB", "0", "col_PrevRB", "0", "col_TaxPercent", "0")
        _invoice._discountPercentRadio.Checked = percent
        _invoice._discountPercentTextBox.Text = "10"
        _invoice._discountTextBox.Text = If(percent, "", "9")
        _invoice._specialDiscountTextBox.Text = "1"
        _invoice._vatRateTextBox.Text = "12.5"
        _invoice._vatIncludeCheckBox.Checked = vatIncluded
        _invoice.txtRoundOff.Text = "0.5"

        EndEdit(line, "col_Qty")

        Assert.Equal(net, _invoice._netTotalTextBox.Text)
        Assert.Equal(If(percent, "9.00", "9"), _invoice._discountTextBox.Text)
        Assert.Equal(vat, _invoice._vatTextBox.Text)
        Assert.Equal(grand, _invoice._grandTotalTextBox.Text)
    End Sub

    <Fact>
    Public Sub ThePaperFormButtonShowsThePrintMarginWindow()
        Using answers As New ModalAnswers(pressOK:=False)
            _invoice._paperFormButton.PerformClick()
            Assert.Contains(NameOf(frmSetMargin), answers.Shown)
        End Using
    End Sub

    <Fact>
    Public Sub TheDeleteButtonTakesOffTheCurrentLine()
        Dim order As Func(Of String) = AddLinesABC()
        _invoice._dataGridView.CurrentCell = _invoice._dataGridView.Rows(1).Cells("Description")

        _invoice.btnDelete.PerformClick()

        Assert.Equal("AC", order())
    End Sub

    <Fact>
    Public Sub ChoosingAPayMethodReadsTheRemainderChoiceWithoutAnError()
        _invoice._payMethodComboBox.Items.AddRange(New Object() {"A", "B"})
        _invoice.txtRemainPayment.Items.Add("0")

        _invoice._payMethodComboBox.SelectedIndex = 1

        Assert.IsType(Of ComboBox)(_invoice.txtRemainPayment)
    End Sub

    <Theory>
    <InlineData("col_GrossValue", "7.46", "7.46")>
    <InlineData("col_TariffValuePercent", "7.5", "7.5")>
    <InlineData("col_TariffValue", Nothing, "7.456")>
    <InlineData("col_Qty", Nothing, "7.456")>
    Public Sub WhatAnEditedCellLeavesInTheLine(column As String, taxable As String, grossAfter As String)
        ' An edited gross value is kept, rounded, as the taxable amount; an edited tariff percent
        ' resets it to quantity x price; a tariff value edit, or a line with no quantity, changes
        ' nothing. Where the line is worked out, the gross cell ends as the taxable amount.
        Dim line As DataGridViewRow = AddLine("col_UnitPrice", "2.5", "col_BillAmount", "4", "col_PrevAB", "0",
                                              "col_PrevRB", "0", "col_TaxPercent", "0", "col_GrossValue", "7.456")
        If column <> "col_Qty" Then line.Cells("col_Qty").Value = "3"

        EndEdit(line, column)

        Assert.Equal(taxable, If(line.Cells("col_TaxableAmt").Value Is Nothing, Nothing, CDbl(line.Cells("col_TaxableAmt").Value).ToString()))
        Assert.Equal(grossAfter, CDbl(line.Cells("col_GrossValue").Value).ToString())
        Assert.Empty(_messages.Shown)
    End Sub

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub InRateItemAndExportModesAnEditedQuantityLeavesQuantityTimesPriceAsGross(rateItems As Boolean)
        ' Rate-item mode, or an export EOU invoice picked in the bill type box.
        If rateItems Then
            GetType(frmInvoiceDetail).GetField("blnFromPayReceItemRates", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(_invoice, True)
        Else
            _invoice.cmbBillType.ValueMember = "Value"
            _invoice.cmbBillType.DataSource = {New With {.Value = Common.Exportinvoice_EOU}}
        End If
        Dim line As DataGridViewRow = AddLine("col_Qty", "3", "col_UnitPrice", "2.5", "col_BillAmount", "4",
                                              "col_PrevAB", "0", "col_PrevRB", "0", "col_TaxPercent", "0")

        EndEdit(line, "col_Qty")

        Assert.Equal(7.5, line.Cells("col_GrossValue").Value)
    End Sub

    <Fact>
    Public Sub SaveWritesTheHeaderAndTheLinesAsWorkedOutAndASecondSaveRewritesThem()
        Dim db As New clsDataBase()
        _invoice._invoiceIdTextBox.Text = "2601"
        _invoice._customerNameTextBox.Text = "O'Neil"
        ' Quantity and price typed where the window works a line out.
        For Each item As String() In {New String() {"Pen", "4", "2.5"}, New String() {"Ink", "2", "1.5"}}
            EndEdit(AddLine("ProductName", item(0), "col_Qty", item(1), "col_UnitPrice", item(2), "col_BillAmount", item(1),
                            "col_PrevAB", "0", "col_PrevRB", "0", "col_TaxPercent", "10"), "col_Qty")
        Next

        Using answers As New ModalAnswers(False)
            _invoice._saveButton.PerformClick()
            _invoice._dataGridView.Rows.RemoveAt(0)
            _invoice._customerNameTextBox.Text = "Neil"
            _invoice._saveButton.PerformClick()
            Assert.Equal(2, answers.Shown.Count)
        End Using

        Assert.Equal("1|2601|Neil|13.0", CStr(db.ExecuteScalarSQL("SELECT group_concat(InvoiceID || '|' || InvoiceNo || '|' || CustomerName || '|' || GrandTotal, ';') FROM Invoice")))
        Assert.Equal("1|Ink|2.0|1.5|0.3|3.0", CStr(db.ExecuteScalarSQL("SELECT group_concat(InvoiceID || '|' || ProductName || '|' || Qty || '|' || Price || '|' || TaxAmt || '|' || Amount, ';') FROM InvoiceDetail")))
    End Sub

    <Fact>
    Public Sub TheEmployeeChosenInTheLookupGoesOnTheInvoice()
        ' The employee window, shown as the lookup, is answered with a choice and closed.
        Dim choose As New Timer() With {.Interval = 50}
        AddHandler choose.Tick, Sub()
                                    For Each lookup As frmEmployee In Application.OpenForms.OfType(Of frmEmployee)().ToArray()
                                        DatabaseModule.UserName = "Ann Lee"
                                        lookup.Close()
                                    Next
                                End Sub
        choose.Start()

        _invoice._employeeButton.PerformClick()
        choose.Dispose()
        AppFlags.IsSelectionMode = False

        Assert.Equal("Ann Lee", _invoice._employeeNameTextBox.Text)
        Assert.Equal("", DatabaseModule.UserName)
    End Sub

    <Fact>
    Public Sub MoveButtonsShiftTheSelectedLine()
        Dim grid As DataGridView = _invoice._dataGridView
        Dim order As Func(Of String) = AddLinesABC()

        grid.CurrentCell = grid.Rows(2).Cells("Description")
        _invoice._btnMoveUp.PerformClick()
        Assert.Equal("ACB", order())
        _invoice._btnMoveUp.PerformClick()
        Assert.Equal("CAB", order())
        ' The first line goes no higher.
        _invoice._btnMoveUp.PerformClick()
        Assert.Equal("CAB", order())

        _invoice._btnMoveDown.PerformClick()
        _invoice._btnMoveDown.PerformClick()
        Assert.Equal("ABC", order())
        ' The last line goes no lower.
        _invoice._btnMoveDown.PerformClick()
        Assert.Equal("ABC", order())
    End Sub

    <Theory>
    <InlineData("_grandTotalTextBox")>
    <InlineData("txtAmountPaid")>
    <InlineData("txtAdvancePaid")>
    <InlineData("txtAdjustment")>
    <InlineData("txtOtherTaxAmount")>
    Public Sub EnterInAnAmountBoxIsTakenAndMovesToTheNextField(box As String)
        Dim amount As TextBox = CType(GetType(frmInvoiceDetail).GetProperty(box, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(_invoice), TextBox)
        amount.Focus()
        Dim digit As New KeyPressEventArgs("5"c)
        Dim enter As New KeyPressEventArgs(ChrW(13))

        KeyPress(amount, digit)
        KeyPress(amount, enter)

        Assert.False(digit.Handled)
        Assert.True(enter.Handled)
        Assert.NotSame(amount, _invoice.ActiveControl)
    End Sub

    <Fact>
    Public Sub TheTargetOptionFollowsTheSourceOptionOneWay()
        _invoice.chkSource.Checked = True
        Assert.True(_invoice.chkTarget.Checked)

        _invoice.chkTarget.Checked = False
        Assert.True(_invoice.chkSource.Checked)

        _invoice.chkSource.Checked = False
        Assert.False(_invoice.chkTarget.Checked)
    End Sub

    <Fact>
    Public Sub PrintWithNoInvoiceNumberShowsAnErrorAndAsksNothing()
        _invoice._invoiceIdTextBox.Text = ""

        _invoice._previewButton.PerformClick()

        Assert.Equal({"Error"}, _messages.Shown)
    End Sub

    <Fact>
    Public Sub TheChosenCustomerGoesToTheQueryAsAParameterNotIntoItsText()
        GetType(frmInvoiceDetail).GetMethod("LoadInvoiceDetail", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(_invoice, New Object() {"O'Neil"})

        ' The query's own text is hidden, so the database stops it with a message either way.
        Assert.DoesNotContain("O'Neil", DatabaseModule.Command.CommandText)
        Assert.Equal("O'Neil", DatabaseModule.Command.Parameters(0).Value)
    End Sub

    Private Shared Sub KeyPress(ByVal box As Control, ByVal e As KeyPressEventArgs)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, New Object() {e})
    End Sub
End Class

''' <summary>
''' The invoice list and the invoice bill list inside the shown main window, in a registered copy:
''' their new buttons open the detail window in the same main window, once, and the bill list's keys.
''' </summary>
Public Class InvoiceListTests
    Implements IDisposable

    Private ReadOnly _session As New MainWindowSession()

    Public Sub New()
        ' A registered copy: the unregistered count check runs a query whose text is hidden.
        AppFlags.IsQuietMode = False
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        AppFlags.IsQuietMode = True
        _session.Dispose()
    End Sub

    Private Function OpenedWindows(Of T As Form)() As T()
        Return Application.OpenForms.OfType(Of T)().ToArray()
    End Function

    ''' <summary>The list window shown inside the main window, as the main window opens it.</summary>
    Private Function OpenList(Of T As Form)(ByVal list As T) As T
        list.MdiParent = _session.Main
        list.Show()
        Return list
    End Function

    Private Function OpenBillList() As frmInvBillMain
        Return OpenList(Global.BelriRia.My.MyProject.Forms.frmInvBillMain)
    End Function

    Private Function OpenInvoiceList() As frmInvoiceMain
        Return OpenList(Global.BelriRia.My.MyProject.Forms.frmInvoiceMain)
    End Function

    <Fact>
    Public Sub NewInvoiceOpensTheInvoiceWindowInTheMainWindowOnce()
        Dim list As frmInvoiceMain = OpenInvoiceList()

        MainWindowSession.Click(list.btnClearForm)
        Dim invoice As frmInvoiceDetail = OpenedWindows(Of frmInvoiceDetail)().Single()
        Assert.Same(_session.Main, invoice.MdiParent)

        MainWindowSession.Click(list.btnClearForm)
        Assert.Same(invoice, OpenedWindows(Of frmInvoiceDetail)().Single())
    End Sub

    <Fact>
    Public Sub RefreshReadsTheInvoiceViewsOfTheBatch()
        Dim list As frmInvoiceMain = OpenInvoiceList()

        MainWindowSession.Click(list.btnRefresh)

        ' The query runs and counts the batch's invoices: none here. (The column setup that
        ' follows reads hidden names.)
        Assert.Equal("0", list.lblRecordCount.Text)
    End Sub

    <Fact>
    Public Sub NewBetweenTwoSavesStartsASecondInvoice()
        Dim db As New clsDataBase()
        MainWindowSession.Click(OpenInvoiceList().btnClearForm)
        Dim invoice As frmInvoiceDetail = OpenedWindows(Of frmInvoiceDetail)().Single()

        ' The saved message that follows each save is closed as the user would.
        Using New ModalAnswers(False)
            For Each number As String In {"A-1", "A-2"}
                invoice._invoiceIdTextBox.Text = number
                Dim grid As DataGridView = invoice._dataGridView
                grid.Rows(grid.Rows.Add()).Cells("Description").Value = "Line of " & number
                invoice._saveButton.PerformClick()
                invoice.btnNew.PerformClick()
            Next
        End Using

        Assert.Equal("1|A-1|Line of A-1;2|A-2|Line of A-2", CStr(db.ExecuteScalarSQL("SELECT group_concat(Invoice.InvoiceID || '|' || InvoiceNo || '|' || Description, ';') FROM Invoice JOIN InvoiceDetail ON InvoiceDetail.InvoiceID = Invoice.InvoiceID")))
        Assert.Equal("", invoice._invoiceIdTextBox.Text)
        Assert.Empty(invoice._dataGridView.Rows)
    End Sub

    <Fact>
    Public Sub TheGroupItemsStopAtTheTotalColumnsThatTheHiddenListLacksAndAddNoGroupSum()
        Dim list As frmInvoiceMain = OpenInvoiceList()
        ' The list's own query and its columns' names are hidden strings, so it has no NETAMT or
        ' group total column for the group items to sum.
        Assert.IsType(Of NullReferenceException)(Record.Exception(Sub() MainWindowSession.Click(list.btnItemShowAll)).InnerException)
        Assert.Empty(list.dgv.GroupSummary)

        Assert.IsType(Of NullReferenceException)(Record.Exception(Sub() MainWindowSession.Click(list.btnReportSaleDate)).InnerException)
        Assert.Empty(list.dgv.GroupSummary)
        Assert.True(list.dgv.OptionsView.ShowGroupPanel)
    End Sub

    <Fact>
    Public Sub NewBillOpensTheBillWindowBesideTheListAndThenOnlyRaisesIt()
        Dim list As frmInvBillMain = OpenBillList()
        DatabaseModule.IsDataLoaded = True

        MainWindowSession.Click(list.btnNew)
        Dim bill As frmInvBillDetail = OpenedWindows(Of frmInvBillDetail)().Single()
        Assert.False(DatabaseModule.IsDataLoaded)
        Assert.Same(_session.Main, bill.MdiParent)
        Assert.True(bill.TopMost)
        Assert.Equal(DockStyle.Fill, bill.Dock)

        bill.TopMost = False
        MainWindowSession.Click(list.btnNew)
        Assert.Same(bill, OpenedWindows(Of frmInvBillDetail)().Single())
        Assert.True(bill.TopMost)
    End Sub

    <Fact>
    Public Sub TheBillLinesTableHoldsTheBillListsItemLineColumns()
        Dim list As frmInvBillMain = OpenBillList()
        Dim fields As String() = list.GridView1.Columns.Cast(Of DevExpress.XtraGrid.Columns.GridColumn)().Select(Function(c) c.FieldName).ToArray()

        ' A bill line under the key the date search counts by and the list's own column names, in
        ' the table that the date search reads (its query text around the dates is hidden).
        Dim db As New clsDataBase()
        Assert.True(db.DoSQL("INSERT INTO " & RecordStore.Defaults.InvoiceTable & " (fk_gdn_invoice_mst_id, " & String.Join(", ", fields) & ") VALUES (1" & String.Concat(fields.Select(Function(f) ", NULL")) & ")"))
    End Sub

    <Fact>
    Public Sub BillListKeysOpenANewBillAndCloseTheList()
        Dim list As frmInvBillMain = OpenBillList()

        MainWindowSession.KeyDown(list, Keys.Add)
        Assert.Single(OpenedWindows(Of frmInvBillDetail)())

        MainWindowSession.KeyDown(list, Keys.Escape)
        Assert.Empty(OpenedWindows(Of frmInvBillMain)())
    End Sub
End Class

''' <summary>
''' The invoice bill window: its lines moved up and down, and the entries its preview checks first.
''' </summary>
Public Class InvoiceBillTests
    Implements IDisposable

    Private ReadOnly _path As String = WindowActions.DatabaseCopy()
    Private ReadOnly _messages As New MessageBoxAnswers()
    ' The window's Load reads the bill list's focused row, which an unopened list lacks; a
    ' message loop's handler reports it and the window stays open.
    Private ReadOnly _onError As Threading.ThreadExceptionEventHandler = Sub(s, e) Return
    Private ReadOnly _bill As frmInvBillDetail

    Public Sub New()
        DatabaseModule.OpenConnection(_path)
        AddHandler Application.ThreadException, _onError
        _bill = New frmInvBillDetail()
        _bill.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _bill.Dispose()
        Global.BelriRia.My.MyProject.Forms.frmInvBillMain = Nothing
        RemoveHandler Application.ThreadException, _onError
        _messages.Dispose()
        DatabaseModule.Connection.Close()
        File.Delete(_path)
    End Sub

    <Fact>
    Public Sub BillMoveButtonsShiftTheSelectedLine()
        Dim grid As DataGridView = _bill.DataGridView1
        ' The item name column; the item code before it is hidden.
        For Each name As String In {"A", "B", "C"}
            grid.Rows(grid.Rows.Add()).Cells(1).Value = name
        Next
        Dim order As Func(Of String) = Function() String.Join("", grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(1).Value)))

        grid.CurrentCell = grid.Rows(1).Cells(1)
        _bill.MoveUpButton.PerformClick()
        Assert.Equal("BAC", order())
        ' The first line goes no higher.
        _bill.MoveUpButton.PerformClick()
        Assert.Equal("BAC", order())

        _bill.MoveDownButton.PerformClick()
        _bill.MoveDownButton.PerformClick()
        Assert.Equal("ACB", order())
        ' The last line goes no lower.
        _bill.MoveDownButton.PerformClick()
        Assert.Equal("ACB", order())
    End Sub

    <Theory>
    <InlineData("", "Consignee", "12", "txtCustomerName1")>
    <InlineData("Party", "", "12", "cmbPartyName2")>
    <InlineData("Party", "Consignee", "", "cmbBillType")>
    <InlineData("", "", "730001", Nothing)>
    Public Sub BillPreviewNeedsAPartyAConsigneeAndABillNumber(party As String, consignee As String, billNumber As String, focused As String)
        Dim bill As frmInvBillDetail = _bill
        bill.txtCustomerName1.Text = party
        bill.txtCustomerName2.Text = consignee
        bill.txtBillNO1.Text = billNumber
        _messages.Shown.Clear()

        bill.SaveButton.PerformClick()

        ' A missing entry is named in a message and its box gets the focus; a bill number above
        ' 730000 stops the preview without a word. Either way the preview tab stays closed.
        Assert.Equal(If(focused Is Nothing, 0, 1), _messages.Shown.Count)
        If focused IsNot Nothing Then Assert.Equal(focused, bill.ActiveControl.Name)
        Assert.NotSame(bill.tabPreview, bill.MainTabControl.SelectedTab)
    End Sub
End Class

''' <summary>
''' The main window shown as the program shows it, with a copy of the program's database (the
''' main window's Load opens its own first); the windows' Load errors reported by the message
''' loop's handler and their message boxes answered. Disposing closes every window.
''' </summary>
Friend NotInheritable Class MainWindowSession
    Implements IDisposable

    Friend ReadOnly Path As String = WindowActions.DatabaseCopy()
    Friend ReadOnly Messages As New MessageBoxAnswers()
    Friend ReadOnly Main As frmMain
    Private ReadOnly _onError As Threading.ThreadExceptionEventHandler = Sub(s, e) Return

    Friend Sub New()
        AddHandler Application.ThreadException, _onError
        Main = Global.BelriRia.My.MyProject.Forms.frmMain
        Main.Show()
        DatabaseModule.OpenConnection(Path)
    End Sub

    Friend Shared Sub Click(ByVal item As DevComponents.DotNetBar.BaseItem)
        GetType(DevComponents.DotNetBar.BaseItem).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(item, New Object() {EventArgs.Empty})
    End Sub

    Friend Shared Sub KeyDown(ByVal window As Control, ByVal key As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(window, New Object() {New KeyEventArgs(key)})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        AppFlags.CloseCheck = True
        Main.Close()
        AppFlags.CloseCheck = False
        For Each window As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            window.Dispose()
        Next
        With Global.BelriRia.My.MyProject.Forms
            .frmMain = Nothing
            .frmInvoiceMain = Nothing
            .frmInvoiceDetail = Nothing
            .frmInvBillMain = Nothing
            .frmInvBillDetail = Nothing
            .frmQuotationMain = Nothing
            .frmQuotationDetail = Nothing
            .frmQuotationToInvoice = Nothing
            .frmCashToInvoice = Nothing
        End With
        RemoveHandler Application.ThreadException, _onError
        Messages.Dispose()
        DatabaseModule.Connection.Close()
        File.Delete(Path)
    End Sub
End Class

''' <summary>
''' Answers every message box the program shows while it lives (with Yes, or OK) and keeps its
''' text, so a test sees the message instead of waiting on it.
''' </summary>
Friend NotInheritable Class MessageBoxAnswers
    Implements IDisposable

    Private ReadOnly _timer As New Timer() With {.Interval = 50}
    Friend ReadOnly Shown As New List(Of String)
    ''' <summary>Answers a Yes/No question with its Yes button (Mono's buttons carry no result).</summary>
    Friend PressYes As Boolean

    Friend Sub New()
        AddHandler _timer.Tick, AddressOf Answer
        _timer.Start()
    End Sub

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToArray()
            Shown.Add(box.Text)
            Dim yes As Button = box.Controls.OfType(Of Button)().FirstOrDefault(Function(b) PressYes AndAlso b.Text.Replace("&", "") = "Yes")
            If yes IsNot Nothing Then
                yes.PerformClick()
            Else
                box.DialogResult = If(box.Controls.OfType(Of Button)().Any(Function(b) b.DialogResult = DialogResult.Yes), DialogResult.Yes, DialogResult.OK)
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Dispose()
    End Sub
End Class
