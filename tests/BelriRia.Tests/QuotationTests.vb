Imports System.Windows.Forms
Imports Support

''' <summary>
''' The quotation list's new button in the main window of an unregistered copy (its quotation
''' limit), the quotation window's keys and preview check, the keys of the quotation-to-invoice
''' dialog and the cash-to-invoice dialog with nothing to convert.
''' </summary>
Public Class QuotationTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets a fresh session. Its Main is the MDI parent the lists open inside, and its
    ''' Messages.Shown collects the messages the windows put up, which the asserts count or clear.
    ''' </summary>
    Private ReadOnly _session As New MainWindowSession()
    ''' <summary>
    ''' Writes rows straight into the tables before the window that reads them opens, and counts
    ''' rows afterward to show nothing was deleted.
    ''' </summary>
    Private ReadOnly _db As New clsDataBase()

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this runs before every one of them.
    ''' </summary>
    Public Sub New()
        ' An unregistered copy, as the program starts.
        AppFlags.IsQuietMode = True
    End Sub

    ''' <summary>
    ''' The session goes first. Then both module flags, which the conversion tests expect to stay
    ''' False, are put back so one test's setting can't carry into the next.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        _session.Dispose()
        DatabaseModule.IsExported = False
        DatabaseModule.IsFiltered = False
    End Sub

    ''' <summary>
    ''' Inserts quotations 1 to quotations, each a header with ID i, number "Q" &amp; i and branch 0
    ''' plus one line, then shows the list inside the main window. With 0 the loop never runs and
    ''' only the list opens. With 11, IDs 1 to 11 are stored.
    ''' </summary>
    Private Function OpenQuotationList(ByVal quotations As Integer) As frmQuotationMain
        For i As Integer = 1 To quotations
            _db.DoSQL("INSERT INTO QOTHD (ID, HNMBR, HRECN, HTotalAfterDis, HTAXV, HTotalNet, HOPDT, HBRAC) VALUES (" & i & ", 'Q" & i & "', 'Customer " & i & "', 100, 10, 110, '2026-01-01', 0)")
            ' Its line, which the item-wise list that the window opens with shows.
            _db.DoSQL("INSERT INTO QuotationDetail (QuotationID, sDes, curPrice, TotalWOVAT, curTotal) VALUES (" & i & ", 'Item', 100, 100, 110)")
        Next
        Dim list As frmQuotationMain = Global.BelriRia.My.MyProject.Forms.frmQuotationMain
        ' MdiParent is set before Show, so the list opens inside the main window rather than as a
        ' top-level form.
        list.MdiParent = _session.Main
        list.Show()
        Return list
    End Function

    ''' <summary>
    ''' Application.OpenForms still holds a form that has been hidden, so a detail window with
    ''' Visible False still counts here, which the reuse check relies on.
    ''' </summary>
    Private Shared Function OpenQuotations() As frmQuotationDetail()
        Return Application.OpenForms.OfType(Of frmQuotationDetail)().ToArray()
    End Function

    <Fact>
    Public Sub NewQuotationOpensTheQuotationWindowInTheMainWindowOnce()
        ' Ten stored quotations still let the new button open a window, where eleven in the limit
        ' test stop it.
        Dim list As frmQuotationMain = OpenQuotationList(10)
        ' Set True beforehand, so the assert below shows that the new button clears it.
        DatabaseModule.IsDataLoaded = True

        MainWindowSession.Click(list.ButtonItem1)
        Dim quotation As frmQuotationDetail = OpenQuotations().Single()
        Assert.Same(_session.Main, quotation.MdiParent)
        Assert.Equal(DockStyle.Fill, quotation.Dock)
        Assert.False(DatabaseModule.IsDataLoaded)
        Assert.True(AppFlags.IsNewRecord)
        ' The new number is one above the highest stored ID: ten stored gives 11.
        Assert.Equal(11L, RecordStore.Defaults.QuotationNo)

        ' Hidden rather than closed: the second click has to bring this same window back into view
        ' instead of opening another.
        quotation.Visible = False
        MainWindowSession.Click(list.ButtonItem1)
        Assert.Same(quotation, OpenQuotations().Single())
        Assert.True(quotation.Visible)
        Assert.Empty(_session.Messages.Shown)
    End Sub

    <Fact>
    Public Sub AnUnregisteredCopyStopsAtTenQuotations()
        ' One more than the ten that still let a window open.
        Dim list As frmQuotationMain = OpenQuotationList(11)

        MainWindowSession.Click(list.ButtonItem1)

        Assert.Equal({"Quotation"}, _session.Messages.Shown)
        Assert.Empty(OpenQuotations())
    End Sub

    <Fact>
    Public Sub ANewQuotationTakesTheNumberAfterTheHighestSavedOne()
        ' Quotation 2 was deleted.
        For Each id As Integer In {1, 3, 4}
            ' Only ID, number and branch are filled. IDs 1, 3 and 4 leave a gap at 2.
            _db.DoSQL("INSERT INTO QOTHD (ID, HNMBR, HBRAC) VALUES (" & id & ", 'Q" & id & "', 0)")
        Next
        ' With 0 the helper stores nothing more, so the table holds only these three rows.
        Dim list As frmQuotationMain = OpenQuotationList(0)

        MainWindowSession.Click(list.ButtonItem1)

        ' The gap is not reused: highest ID 4 plus one gives 5, not 2.
        Assert.Equal(5L, RecordStore.Defaults.QuotationNo)
    End Sub

    <Fact>
    Public Sub TheQuotationItemOpensTheItemWiseListOfTheSavedQuotationsLines()
        _db.DoSQL("INSERT INTO QOTHD (ID, HNMBR, HRECN, HTotalAfterDis, HTAXV, HTotalNet, HOPDT, HBRAC) VALUES (1, 'Q1', 'Acme', 100, 10, 110, '2026-01-01', 0)")
        ' Quotation 2 is in branch -1 and quotation 1 in branch 0. The list shows only quotation
        ' 1's line, Pen, so the other branch's line is left out.
        _db.DoSQL("INSERT INTO QOTHD (ID, HNMBR, HRECN, HTotalAfterDis, HTAXV, HTotalNet, HOPDT, HBRAC) VALUES (2, 'Q2', 'Other branch', 1, 1, 2, '2026-01-01', -1)")
        _db.DoSQL("INSERT INTO QuotationDetail (QuotationID, sDes, curPrice, TotalWOVAT, curTotal) VALUES (1, 'Pen', 2.5, 5, 5.5)")
        _db.DoSQL("INSERT INTO QuotationDetail (QuotationID, sDes, curPrice, TotalWOVAT, curTotal) VALUES (2, 'Ink', 1, 1, 1.1)")

        ' Opened from the main window's quotation item rather than through the helper, so the list
        ' sets itself up as the program opens it.
        MainWindowSession.Click(_session.Main.itemQuotation)

        Dim list As frmQuotationMain = Application.OpenForms.OfType(Of frmQuotationMain)().Single()
        Assert.Equal(1, list.QuotationGridView.RowCount)
        Assert.Equal("Pen", list.QuotationGridView.GetRowCellValue(0, "prneprTitle"))
        Assert.Equal(2.5, list.QuotationGridView.GetRowCellValue(0, "prneprRate"))
        Assert.Equal(5.5, list.QuotationGridView.GetRowCellValue(0, "prneprGrandTotal"))
        Assert.Empty(_session.Messages.Shown)
    End Sub

    <Fact>
    Public Sub DeleteInAnUnregisteredCopyShowsTheEditionMessageAndKeepsTheQuotation()
        Dim list As frmQuotationMain = OpenQuotationList(1)

        ' In the unregistered copy ButtonItem6 and itemDelete each put up one message, two in all.
        ' Both the grid row and the table row are then checked, so neither the view nor the
        ' database lost the quotation.
        MainWindowSession.Click(list.ButtonItem6)
        MainWindowSession.Click(list.itemDelete)

        Assert.Equal(2, _session.Messages.Shown.Count)
        Assert.Equal(1, list.QuotationGridView.RowCount)
        Assert.Equal(1, _db.Exec_Count("Select Count(ID) From QOTHD"))
    End Sub

    <Fact>
    Public Sub DeleteOfAQuotationWhoseNumberCannotBeReadShowsTheErrorAndKeepsIt()
        Dim list As frmQuotationMain = OpenQuotationList(1)
        ' Turned off after the list has opened: the copy now counts as registered, so delete gets
        ' past the edition check to reading the quotation's number.
        AppFlags.IsQuietMode = False

        ' The list's number column is named by a hidden string, so the number reads as nothing.
        MainWindowSession.Click(list.ButtonItem6)

        Assert.Single(_session.Messages.Shown)
        Assert.Equal(1, list.QuotationGridView.RowCount)
        Assert.Equal(1, _db.Exec_Count("Select Count(ID) From QOTHD"))
    End Sub

    <Fact>
    Public Sub ExportAndPrintAskForTheFileOnTheListsToolbar()
        Dim list As frmQuotationMain = OpenQuotationList(1)
        ' ModalAnswers records each modal form shown and answers it with False. Two DialogForm
        ' entries mean the export item and ButtonItem37 each asked once.
        Using answers As New ModalAnswers(False)
            MainWindowSession.Click(list.itemExportXLS)
            MainWindowSession.Click(list.ButtonItem37)
            Assert.Equal({"DialogForm", "DialogForm"}, answers.Shown)
        End Using
    End Sub

    ''' <summary>
    ''' Opens an empty list and clicks new. With no stored quotations the limit can't stop it, so
    ''' exactly one detail window is expected.
    ''' </summary>
    Private Function OpenNewQuotation() As frmQuotationDetail
        MainWindowSession.Click(OpenQuotationList(0).ButtonItem1)
        Return OpenQuotations().Single()
    End Function

    <Fact>
    Public Sub PreviewOfAQuotationWithoutItemsAsksForItemsFirst()
        Dim quotation As frmQuotationDetail = OpenNewQuotation()
        ' Kept to show that the refused preview leaves the user on the same tab.
        Dim shownTab As DevComponents.DotNetBar.SuperTabItem = quotation.tabQuotation.SelectedTab
        ' Messages from opening the window are dropped, so only the preview's one is counted.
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
        ' Price 50 times quantity 2 gives the 100.00 gross. Tax stays 0.00.
        line.Cells(grid.Columns("curPrice").Index).Value = 50
        line.Cells(quantity).Value = 2
        quotation.chkAutoCalculate.Checked = True

        ' OnCellEndEdit is protected, so reflection calls it as the grid would when the user
        ' leaves the quantity cell of row 0.
        GetType(DataGridView).GetMethod("OnCellEndEdit", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grid, New Object() {New DataGridViewCellEventArgs(quantity, 0)})

        Assert.Equal("100.00", quotation.txtGrossAmount.Text)
        Assert.Equal("0.00", quotation.txtTaxTotal.Text)
    End Sub

    <Fact>
    Public Sub QuotationWindowKeysPreviewAndClose()
        Dim quotation As frmQuotationDetail = OpenNewQuotation()
        _session.Messages.Shown.Clear()

        ' With no items, F5 runs the preview check and its one message. F8 then closes the window.
        MainWindowSession.KeyDown(quotation, Keys.F5)
        Assert.Single(_session.Messages.Shown)

        MainWindowSession.KeyDown(quotation, Keys.F8)
        Assert.Empty(OpenQuotations())
    End Sub

    <Fact>
    Public Sub QuotationToInvoiceDialogClosesOnEscapeOnly()
        ' A new instance shown on its own, outside the main window.
        Dim dialog As New frmQuotationToInvoice()
        dialog.Show()

        ' None of F1 to F6 closes or hides it. Escape alone does, and shows no message.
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
            ' OnClick is protected. Each call toggles the box as a user's click would, first on
            ' then off, and the order-info group follows it.
            GetType(CheckBox).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(dialog.chkAircraftOrder, New Object() {EventArgs.Empty})
            Assert.Equal(needed, dialog.chkAircraftOrder.Checked)
            Assert.Equal(needed, dialog.grpOrderInfo.Enabled)
        Next
    End Sub

    ''' <summary>
    ''' Clicks the start page's conversion tile, which shows its dialog modally. Once it is shown,
    ''' takes the number of rows that its own list holds, empties the kept messages, converts and
    ''' closes the dialog as the user would (a question is answered Yes). Gives that number back.
    ''' </summary>
    Private Function ConvertOnTheTile(Of T As Form)(ByVal tile As String, ByVal grid As Func(Of T, DevExpress.XtraGrid.GridControl), ByVal convert As Action(Of T), ByVal close As Action(Of T)) As Integer
        ' Stays -1 if the dialog never appears, which the callers' asserts of 0 would catch.
        Dim listed As Integer = -1
        ' A Windows Forms timer ticks on the UI thread from inside the modal dialog's own message
        ' loop. That lets the test act while ClickTile is still waiting; each tick looks for the
        ' dialog every 50 ms.
        Using act As New Timer() With {.Interval = 50}
            AddHandler act.Tick, Sub()
                                     Dim dialog As T = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                     If dialog Is Nothing Then Return
                                     ' Stopped first, so a later tick can't run the steps again
                                     ' while convert or close pumps messages.
                                     act.Stop()
                                     listed = CType(grid(dialog).MainView, DevExpress.XtraGrid.Views.Grid.GridView).RowCount
                                     _session.Messages.Shown.Clear()
                                     convert(dialog)
                                     close(dialog)
                                 End Sub
            ' Set before the tile is clicked, since any question is asked while the dialog is
            ' modal.
            _session.Messages.PressYes = True
            WindowActions.Click(_session.Main.RibbonBar6, _session.Main.itemMetroUI)
            ' Started just before ClickTile, which doesn't return until the dialog is closed.
            act.Start()
            WindowActions.ClickTile(tile)
        End Using
        Return listed
    End Function

    ' The dialogs' lists come from queries whose texts or column names are hidden strings, so they
    ' list nothing, even with a quotation in the tables that the quotation dialog's plain SQL
    ' reads; a conversion then asks nothing and opens no invoice window.

    <Fact>
    Public Sub QuotationToInvoiceListsNoQuotationAndItsF6ConvertsNothing()
        ' A customer and a quotation transaction are stored, yet the dialog still lists no row.
        _db.DoSQL("INSERT INTO Customers (CustomerId, CustomerName, CompanyName, Mobile) VALUES (1, 'Ann', 'Ann Co', '081')")
        _db.DoSQL("INSERT INTO Transactions (TransactionId, TransactionDate, TransactionNo, CustomerId, TotalAmount, BillingAddress, ReceivableAmount, TransactionTypeId, IsQuotation) VALUES (7, '2026-01-02', 'Q7', 1, 110, '', 110, 3, 1)")

        ' F6 is the conversion key and Escape the close, both run by the tick inside the modal
        ' dialog.
        Dim listed As Integer = ConvertOnTheTile(Of frmQuotationToInvoice)("QUOTATION TO INVOICE", Function(d) d.gridMaterielInfo, Sub(d) MainWindowSession.KeyDown(d, Keys.F6), Sub(d) MainWindowSession.KeyDown(d, Keys.Escape))

        Assert.Equal(0, listed)
        Assert.Empty(_session.Messages.Shown)
        Assert.False(DatabaseModule.IsExported)
        Assert.Empty(Application.OpenForms.OfType(Of frmInvoiceDetail)())
    End Sub

    <Fact>
    Public Sub CashToInvoiceListsNoCashBillItsSaveConvertsNothingAndExitCloses()
        Dim dialog As frmCashToInvoice = Nothing
        ' Keeps the dialog so the test can check that it was disposed after ConvertOnTheTile
        ' returns.
        Dim exitClick As Action(Of frmCashToInvoice) = Sub(d)
                                                           dialog = d
                                                           MainWindowSession.Click(d.btnExit)
                                                       End Sub

        ' The Splits grid is the one counted, btnSave converts and btnExit closes.
        Dim listed As Integer = ConvertOnTheTile(Of frmCashToInvoice)("CASH TO INVOICE", Function(d) d.Splits, Sub(d) MainWindowSession.Click(d.btnSave), exitClick)

        Assert.Equal(0, listed)
        Assert.Empty(_session.Messages.Shown)
        Assert.False(DatabaseModule.IsFiltered)
        Assert.Empty(Application.OpenForms.OfType(Of frmInvoiceDetail)())
        Assert.True(dialog.IsDisposed)
    End Sub
End Class
