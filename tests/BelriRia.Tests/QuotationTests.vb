Imports System.Windows.Forms
Imports Support

''' <summary>
''' The quotation list's new button in the main window of an unregistered copy (its quotation
''' limit), the quotation window's keys and preview check, the keys of the quotation-to-invoice
''' dialog and the cash-to-invoice dialog with nothing to convert.
''' </summary>
Public Class QuotationTests
    Implements IDisposable

    Private ReadOnly _session As New MainWindowSession()
    Private ReadOnly _db As New clsDataBase()

    Public Sub New()
        ' An unregistered copy, as the program starts.
        AppFlags.IsQuietMode = True
        _db.DoSQL("CREATE TABLE QOTHD (ID INTEGER PRIMARY KEY, HNMBR TEXT, HRECN TEXT, HCANO TEXT, HTotalAfterDis REAL, HTAXV REAL, HTotalNet REAL, HOPDT DATETIME, HBRAC INTEGER DEFAULT 0)")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _session.Dispose()
    End Sub

    Private Function OpenQuotationList(ByVal quotations As Integer) As frmQuotationMain
        For i As Integer = 1 To quotations
            _db.DoSQL("INSERT INTO QOTHD (HNMBR, HRECN, HTotalAfterDis, HTAXV, HTotalNet, HOPDT) VALUES ('Q" & i & "', 'Customer " & i & "', 100, 10, 110, '2026-01-01')")
        Next
        Dim list As frmQuotationMain = Global.BelriRia.My.MyProject.Forms.frmQuotationMain
        list.MdiParent = _session.Main
        list.Show()
        Return list
    End Function

    Private Shared Function OpenQuotations() As frmQuotationDetail()
        Return Application.OpenForms.OfType(Of frmQuotationDetail)().ToArray()
    End Function

    <Fact>
    Public Sub NewQuotationOpensTheQuotationWindowInTheMainWindowOnce()
        Dim list As frmQuotationMain = OpenQuotationList(10)
        DatabaseModule.IsDataLoaded = True

        MainWindowSession.Click(list.ButtonItem1)
        Dim quotation As frmQuotationDetail = OpenQuotations().Single()
        Assert.Same(_session.Main, quotation.MdiParent)
        Assert.Equal(DockStyle.Fill, quotation.Dock)
        Assert.False(DatabaseModule.IsDataLoaded)
        Assert.True(AppFlags.IsNewRecord)
        Assert.Equal(11L, RecordStore.Defaults.QuotationNo)

        quotation.Visible = False
        MainWindowSession.Click(list.ButtonItem1)
        Assert.Same(quotation, OpenQuotations().Single())
        Assert.True(quotation.Visible)
        Assert.Empty(_session.Messages.Shown)
    End Sub

    <Fact>
    Public Sub AnUnregisteredCopyStopsAtTenQuotations()
        Dim list As frmQuotationMain = OpenQuotationList(11)

        MainWindowSession.Click(list.ButtonItem1)

        Assert.Equal({"Quotation"}, _session.Messages.Shown)
        Assert.Empty(OpenQuotations())
    End Sub

    <Fact>
    Public Sub TheQuotationItemOpensTheListWithTheSavedQuotations()
        _db.DoSQL("INSERT INTO QOTHD (HNMBR, HRECN, HTotalAfterDis, HTAXV, HTotalNet, HOPDT) VALUES ('Q1', 'Acme', 100, 10, 110, '2026-01-01')")
        _db.DoSQL("INSERT INTO QOTHD (HNMBR, HRECN, HTotalAfterDis, HTAXV, HTotalNet, HOPDT, HBRAC) VALUES ('Q2', 'Other branch', 1, 1, 2, '2026-01-01', -1)")

        MainWindowSession.Click(_session.Main.itemQuotation)

        Dim list As frmQuotationMain = Application.OpenForms.OfType(Of frmQuotationMain)().Single()
        Assert.Equal(1, list.QuotationGridView.RowCount)
        Assert.Equal("Acme", list.QuotationGridView.GetRowCellValue(0, "prneprTitle"))
        Assert.Equal(110.0, list.QuotationGridView.GetRowCellValue(0, "prneprGrandTotal"))
        Assert.Empty(_session.Messages.Shown)
    End Sub

    <Fact>
    Public Sub DeleteInAnUnregisteredCopyShowsTheEditionMessageAndKeepsTheQuotation()
        Dim list As frmQuotationMain = OpenQuotationList(1)

        MainWindowSession.Click(list.ButtonItem6)
        MainWindowSession.Click(list.itemDelete)

        Assert.Equal(2, _session.Messages.Shown.Count)
        Assert.Equal(1, list.QuotationGridView.RowCount)
        Assert.Equal(1, _db.Exec_Count("Select Count(ID) From QOTHD"))
    End Sub

    <Fact>
    Public Sub ExportAndPrintAskForTheFileOnTheListsToolbar()
        Dim list As frmQuotationMain = OpenQuotationList(1)
        Using answers As New ModalAnswers(False)
            MainWindowSession.Click(list.itemExportXLS)
            MainWindowSession.Click(list.ButtonItem37)
            Assert.Equal({"DialogForm", "DialogForm"}, answers.Shown)
        End Using
    End Sub

    Private Function OpenNewQuotation() As frmQuotationDetail
        MainWindowSession.Click(OpenQuotationList(0).ButtonItem1)
        Return OpenQuotations().Single()
    End Function

    <Fact>
    Public Sub PreviewOfAQuotationWithoutItemsAsksForItemsFirst()
        Dim quotation As frmQuotationDetail = OpenNewQuotation()
        Dim shownTab As DevComponents.DotNetBar.SuperTabItem = quotation.tabQuotation.SelectedTab
        _session.Messages.Shown.Clear()

        quotation.btnPreview.PerformClick()

        Assert.Single(_session.Messages.Shown)
        Assert.Same(quotation.txtItemCode, quotation.ActiveControl)
        Assert.Same(shownTab, quotation.tabQuotation.SelectedTab)
    End Sub

    <Fact>
    Public Sub AnEditedQuantityTotalsTheLinesWhereTheGridLaysThemOut()
        Dim quotation As frmQuotationDetail = OpenNewQuotation()
        Dim grid As DataGridView = quotation.dgvData
        Dim line As DataGridViewRow = grid.Rows(grid.Rows.Add())
        ' The grid's set-up stops at its hidden VAT type query, before it names the quantity
        ' column: that is its one whole-number column.
        Dim quantity As Integer = grid.Columns.OfType(Of DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn)().Single().Index
        line.Cells(grid.Columns("curPrice").Index).Value = 50
        line.Cells(quantity).Value = 2
        quotation.chkAutoCalculate.Checked = True

        GetType(DataGridView).GetMethod("OnCellEndEdit", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grid, New Object() {New DataGridViewCellEventArgs(quantity, 0)})

        Assert.Equal("100.00", quotation.txtGrossAmount.Text)
        Assert.Equal("0.00", quotation.txtTaxTotal.Text)
    End Sub

    <Fact>
    Public Sub QuotationWindowKeysPreviewAndClose()
        Dim quotation As frmQuotationDetail = OpenNewQuotation()
        _session.Messages.Shown.Clear()

        MainWindowSession.KeyDown(quotation, Keys.F5)
        Assert.Single(_session.Messages.Shown)

        MainWindowSession.KeyDown(quotation, Keys.F8)
        Assert.Empty(OpenQuotations())
    End Sub

    <Fact>
    Public Sub QuotationToInvoiceDialogClosesOnEscapeOnly()
        Dim dialog As New frmQuotationToInvoice()
        dialog.Show()

        For Each key As Keys In {Keys.F1, Keys.F2, Keys.F3, Keys.F4, Keys.F5, Keys.F6}
            MainWindowSession.KeyDown(dialog, key)
        Next
        Assert.True(dialog.Visible)

        MainWindowSession.KeyDown(dialog, Keys.Escape)
        Assert.False(dialog.Visible)
        Assert.Empty(_session.Messages.Shown)
    End Sub

    <Fact>
    Public Sub TheSalesOrderSwitchOpensTheOrderDates()
        Dim dialog As New frmQuotationToInvoice()
        dialog.Show()
        Assert.False(dialog.grpOrderInfo.Enabled)

        For Each needed As Boolean In {True, False}
            GetType(CheckBox).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(dialog.chkAircraftOrder, New Object() {EventArgs.Empty})
            Assert.Equal(needed, dialog.chkAircraftOrder.Checked)
            Assert.Equal(needed, dialog.grpOrderInfo.Enabled)
        Next
    End Sub

    <Fact>
    Public Sub CashToInvoiceWithNoCashBillsAsksNothingAndExitCloses()
        Dim dialog As New frmCashToInvoice()
        dialog.Show()
        _session.Messages.Shown.Clear()

        ' With no cash bill listed, converting asks nothing and opens no invoice.
        MainWindowSession.Click(dialog.btnSave)
        Assert.Empty(_session.Messages.Shown)
        Assert.Empty(Application.OpenForms.OfType(Of frmInvoiceDetail)())

        MainWindowSession.Click(dialog.btnExit)
        Assert.True(dialog.IsDisposed)
    End Sub
End Class
