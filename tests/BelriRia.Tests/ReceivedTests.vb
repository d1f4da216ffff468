Imports System.IO
Imports System.Windows.Forms
Imports Support

''' <summary>
''' The received goods list as the main window's menu opens it, and the received entry window: its
''' line amounts, key filters, money boxes, tabs and cover page checks. The entry window is only
''' ever disposed here: closing it reruns its totals, whose loop steps by a hidden number and so
''' never ends while its grid holds a line.
''' </summary>
Public Class ReceivedTests
    Implements IDisposable

    ''' <summary>
    ''' Each test works on its own copy of the database, deleted in Dispose.
    ''' </summary>
    Private ReadOnly _path As String = WindowActions.DatabaseCopy()
    Private ReadOnly _db As New clsDataBase()
    ''' <summary>
    ''' With a handler attached, Windows Forms passes exceptions from event handlers here instead of
    ''' showing its error dialog. This handler ignores them.
    ''' </summary>
    Private ReadOnly _onError As Threading.ThreadExceptionEventHandler = Sub(s, e) Return
    ''' <summary>
    ''' Quiet mode as it was before the test. Several tests change it, so Dispose puts it back.
    ''' </summary>
    Private ReadOnly _quiet As Boolean = AppFlags.IsQuietMode

    Public Sub New()
        DatabaseModule.OpenConnection(_path)
        AddHandler Application.ThreadException, _onError
    End Sub

    ''' <summary>
    ''' Windows close while the connection is still open. The copy is deleted only after the
    ''' connection is closed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        WindowActions.CloseAll()
        AppFlags.IsQuietMode = _quiet
        RemoveHandler Application.ThreadException, _onError
        DatabaseModule.Connection.Close()
        File.Delete(_path)
    End Sub

    ''' <summary>
    ''' Shows the main window over the copy and clicks its received item. Exactly one list is
    ''' expected.
    ''' </summary>
    Private Function ReceivedList() As frmReceivedMain
        Dim main As frmMain = WindowActions.ShownMain(_path)
        WindowActions.Click(main.RibbonBar6, main.itemReceivedMain)
        Return Application.OpenForms.OfType(Of frmReceivedMain)().Single()
    End Function

    Private Shared Function EntryWindows() As frmReceivedDetail()
        Return Application.OpenForms.OfType(Of frmReceivedDetail)().ToArray()
    End Function

    <Fact>
    Public Sub InsertOpensTheEntryWindowForANewEntryAndReusesItWhenClickedAgain()
        ' Off, so no unregistered-copy check stops the insert.
        AppFlags.IsQuietMode = False
        Dim list As frmReceivedMain = ReceivedList()

        ' Clicked twice: the second click reuses the one entry window instead of opening another.
        WindowActions.Click(list.Toolbar, list.InsertItem)
        WindowActions.Click(list.Toolbar, list.InsertItem)

        Dim entry As frmReceivedDetail = EntryWindows().Single()
        Assert.True(entry.ReadOnly)
        Assert.Equal(DockStyle.Fill, entry.Dock)
    End Sub

    <Fact>
    Public Sub ChangingTheEntrysInvoiceDateWritesItsDayCount()
        AppFlags.IsQuietMode = False
        Dim list As frmReceivedMain = ReceivedList()
        WindowActions.Click(list.Toolbar, list.InsertItem)
        Dim entry As frmReceivedDetail = EntryWindows().Single()

        ' The received date is set first, so it is the invoice date's change that writes the
        ' count: Today plus 3 against Today gives 3.
        entry.dtpDateReceived.Value = Today.AddDays(3)
        entry.dtpDateInvoice.Value = Today

        ' The count runs from the invoice date to the received date; the words around it are
        ' hidden texts.
        Assert.Contains("3", entry.lblStaticTaxableP.Text)
    End Sub

    <Fact>
    Public Sub F4OpensTheEntryWindowButShiftF4DoesNot()
        AppFlags.IsQuietMode = False
        Dim list As frmReceivedMain = ReceivedList()

        ' F4 with Shift opens nothing; plain F4 opens the entry window.
        WindowActions.KeyDown(list, Keys.F4 Or Keys.Shift)
        Assert.Empty(EntryWindows())

        WindowActions.KeyDown(list, Keys.F4)
        Assert.Single(EntryWindows())
    End Sub

    <Fact>
    Public Sub F11PutsTheListBackToBrowsingAndF9ClosesIt()
        Dim list As frmReceivedMain = ReceivedList()
        ' Disabled first, so F11 visibly turns it back on.
        list.NavFirstItem.Enabled = False

        WindowActions.KeyDown(list, Keys.F11)
        Assert.True(list.NavFirstItem.Enabled)

        ' F9 disposes the list, not only hides it.
        WindowActions.KeyDown(list, Keys.F9)
        Assert.True(list.IsDisposed)
    End Sub

    <Theory>
    <InlineData(0, True)>
    <InlineData(1, False)>
    Public Sub AnUnregisteredCopyAddsNoEntryWhileAReceivedEntryIsLocked(locked As Integer, opens As Boolean)
        ' Quiet mode on is the unregistered copy. One stored entry with Locked 0 still lets insert
        ' open a window; Locked 1 stops it.
        AppFlags.IsQuietMode = True
        _db.DoSQL("INSERT INTO Received (ReceivedID, Locked) VALUES (1, " & locked & ")")
        Dim list As frmReceivedMain = ReceivedList()

        WindowActions.Click(list.Toolbar, list.InsertItem)

        Assert.Equal(opens, EntryWindows().Any())
    End Sub

    ''' <summary>
    ''' The list as the menu opens it with one entry in the received table. The list's own query is
    ''' a hidden string, so it lists no entry.
    ''' </summary>
    Private Function ReceivedListOverOneEntry() As frmReceivedMain
        _db.DoSQL("INSERT INTO Received (ReceivedID, Locked) VALUES (7, 0)")
        Dim list As frmReceivedMain = ReceivedList()
        Assert.Equal(0, list.GridView.RowCount)
        Return list
    End Function

    ''' <summary>
    ''' The filter grid control holds a single DataGridView, and the keys are sent to that table.
    ''' </summary>
    Private Shared Function ListTable(ByVal list As frmReceivedMain) As DataGridView
        Return list.FilterGridControl.Controls.OfType(Of DataGridView)().Single()
    End Function

    <Fact>
    Public Sub EnterOnTheListThatItsHiddenQueryLeavesEmptyShowsTheErrorMessageAndOpensNoEntry()
        Dim list As frmReceivedMain = ReceivedListOverOneEntry()

        Using answers As New ModalAnswers()
            ' Enter with no row to open shows one message and no entry window.
            WindowActions.KeyPress(ListTable(list), ControlChars.Cr)
            Assert.Single(answers.Shown)
        End Using

        Assert.Empty(EntryWindows())
    End Sub

    <Fact>
    Public Sub DownInTheListThatItsHiddenQueryLeavesEmptyPutsTheEditAndDeleteButtonsOff()
        Dim list As frmReceivedMain = ReceivedListOverOneEntry()
        ' Both buttons start enabled. Left leaves them so; Down, with no row to move to, turns
        ' both off.
        Assert.True(list.EditItem.Enabled AndAlso list.DeleteItem.Enabled)

        WindowActions.KeyDown(ListTable(list), Keys.Left)
        Assert.True(list.EditItem.Enabled)

        WindowActions.KeyDown(ListTable(list), Keys.Down)
        Assert.False(list.EditItem.Enabled)
        Assert.False(list.DeleteItem.Enabled)
    End Sub

    <Fact>
    Public Sub TypingTInTheListOpensNoEntryButF5OpensTheFocusedEntryToView()
        Dim list As frmReceivedMain = ReceivedList()
        ' A table bound straight to the grid, since the list's own query lists nothing. The view's
        ' columns are cleared so it builds them from this table's columns, and entry 7, "R7", is
        ' the focused row.
        Dim entries As New DataTable()
        entries.Columns.Add("ReceivedID", GetType(Integer))
        entries.Columns.Add("ReceivedNo", GetType(String))
        entries.Columns.Add("CostPrice", GetType(Double))
        entries.Rows.Add(7, "R7", 1.5)
        list.GridView.Columns.Clear()
        list.FilterGridControl.DataSource = entries

        Using answers As New ModalAnswers()
            ' Typing "t" opens nothing. F5 then opens the focused row read-only, with its number
            ' filled in.
            WindowActions.KeyPress(ListTable(list), "t"c)
            Assert.Empty(EntryWindows())

            WindowActions.KeyDown(ListTable(list), Keys.F5)
        End Using

        Dim entry As frmReceivedDetail = EntryWindows().Single()
        Assert.True(entry.ReadOnly)
        Assert.Equal("R7", entry.txtReceivedNo.Text)
    End Sub

    ''' <summary>
    ''' Quantity 4 at 25 gives 100. Editing quantity clears both discounts, so net is 100. A 10
    ''' percent discount gives 90, and an amount of 30 gives 70. An amount of 120, above the 100, is
    ''' reset to 0 with net 100. With quantity 0 the net is 0 and the discounts stay, except that
    ''' with VAT included the amount is cleared.
    ''' </summary>
    <Theory>
    <InlineData("colQty", False, 4, 25, 5, 10, 0, 0, 100)>
    <InlineData("colQty", True, 0, 25, 5, 10, 0, 10, 0)>
    <InlineData("colQty", False, 0, 25, 5, 10, 5, 10, 0)>
    <InlineData("colDiscountPercent", False, 4, 25, 0, 10, 0, 10, 90)>
    <InlineData("colDiscountAmount", False, 4, 25, 30, 0, 30, 0, 70)>
    <InlineData("colDiscountAmount", False, 4, 25, 120, 0, 0, 0, 100)>
    Public Sub EditingALineWorksOutItsNetAmount(column As String, vat As Boolean, qty As Double, price As Double, amount As Double, percent As Double,
                                                 amountAfter As Double, percentAfter As Double, net As Double)
        Using entry As New frmReceivedDetail(), answers As New ModalAnswers()
            Dim grid As DataGridView = entry.dgvData
            ' No new-row placeholder, so the grid holds only the added rows and the line below is
            ' row 1.
            grid.AllowUserToAddRows = False
            ' The window's totals follow each line and read cells at hidden positions; a first line
            ' of text stops them at once (with a message), so the line's own amounts can be read.
            grid.Rows.Add("x", "x", "x", "x", "x", "x", "x", "x")
            Dim line As DataGridViewRow = grid.Rows(grid.Rows.Add())
            line.Cells("colQty").Value = qty
            line.Cells("colPricePerItem").Value = price
            line.Cells("colDiscountAmount").Value = amount
            line.Cells("colDiscountPercent").Value = percent
            entry.chkVatInclude.Checked = vat

            ' Raised for the edited column of the line, as the grid does when the user leaves that
            ' cell.
            WindowActions.Raise(grid, "OnCellEndEdit", New DataGridViewCellEventArgs(grid.Columns(column).Index, line.Index))

            Assert.Equal(amountAfter, CDbl(line.Cells("colDiscountAmount").Value))
            Assert.Equal(percentAfter, CDbl(line.Cells("colDiscountPercent").Value))
            Assert.Equal(net, CDbl(line.Cells("colPriceAftDiscount").Value))
        End Using
    End Sub

    ''' <summary>
    ''' Digits and Backspace pass. A letter or the dot is refused, which shows as Handled True.
    ''' </summary>
    <Theory>
    <InlineData("7"c, False)>
    <InlineData("a"c, True)>
    <InlineData("."c, True)>
    <InlineData(ControlChars.Back, False)>
    Public Sub ThePostCodeBoxTakesDigitsOnly(key As Char, refused As Boolean)
        Using entry As New frmReceivedDetail()
            Assert.Equal(refused, WindowActions.KeyPress(entry.txtCusPostCode, key).Handled)
        End Using
    End Sub

    <Fact>
    Public Sub SaveShowsNotSavedWithoutAReceivedNumberAndSavedWithOne()
        Using entry As New frmReceivedDetail(), answers As New ModalAnswers()
            ' With no number the status tab shows Not saved. With "R1" and one grid line, a second
            ' save shows Saved.
            entry.txtReceivedID.Text = ""
            WindowActions.Raise(entry.btnSave, "OnClick", EventArgs.Empty)
            Assert.Same(entry.tabItemNotSaved, entry.lblStatus.SelectedTab)

            entry.txtReceivedID.Text = "R1"
            entry.dgvData.Rows.Add()
            WindowActions.Raise(entry.btnSave, "OnClick", EventArgs.Empty)
            Assert.Same(entry.tabItemSaved, entry.lblStatus.SelectedTab)
        End Using
    End Sub

    <Fact>
    Public Sub EnterInTheEntryAndSearchBoxesAndDownInTheReceiptBoxMoveOn()
        Using entry As New frmReceivedDetail()
            ' Enter in the entry box is handled. Enter in the search box and Down in the receipt
            ' box are suppressed, so the key doesn't reach the box.
            Assert.True(WindowActions.KeyDown(entry.txtReceivedEntry, Keys.Enter).Handled)
            Assert.True(WindowActions.KeyDown(entry.txtSearch, Keys.Enter).SuppressKeyPress)
            Assert.True(WindowActions.KeyDown(entry.txtRec, Keys.Down).SuppressKeyPress)
        End Using
    End Sub

    <Fact>
    Public Sub AMoneyBoxLeftEmptyReadsZeroAndAnyOtherAmountTakesTwoDecimals()
        Using entry As New frmReceivedDetail()
            ' The same rule holds for each of the five boxes: empty reads 0.00, and 12.5 becomes
            ' 12.50.
            For Each box As TextBox In {entry.CurrencyTextBoxX24, entry.CurrencyTextBoxX26, entry.CurrencyTextBoxX28, entry.CurrencyTextBoxX30, entry.CurrencyTextBoxX32}
                box.Text = ""
                ' Raised directly, as validation does when focus leaves the box.
                WindowActions.Raise(box, "OnValidated", EventArgs.Empty)
                Assert.Equal("0.00", box.Text)
                box.Text = "12.5"
                WindowActions.Raise(box, "OnValidated", EventArgs.Empty)
                Assert.Equal("12.50", box.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub TheFirstTabShowsItsExtraAmountOnlyWhileItIsSelected()
        ' Shown first: every control of a form never shown reads Visible False, so without Show
        ' the hidden checks would pass regardless.
        Dim entry As New frmReceivedDetail()
        entry.Show()

        ' Tab 1 hides the label and its amount, and tab 0 shows them again.
        entry.tabReceived.SelectedTabIndex = 1
        Assert.False(entry.LabelX161.Visible)
        Assert.False(entry.CurrencyTextBoxX10.Visible)

        entry.tabReceived.SelectedTabIndex = 0
        Assert.True(entry.LabelX161.Visible)
        Assert.True(entry.CurrencyTextBoxX10.Visible)
    End Sub

    <Theory>
    <InlineData("", 1)>
    <InlineData("Anan Trading", 0)>
    Public Sub PreviewingTheCoverPageAsksForTheCustomerThenForTheType(customer As String, tabAfter As Integer)
        ' An empty customer gives one message and selects tab 1. With a customer the one message
        ' is about the type and tab 0 stays. Either way no report reaches the viewer.
        Dim entry As New frmReceivedDetail()
        entry.Show()
        entry.txtCusName.Text = customer

        Using answers As New ModalAnswers()
            entry.btnPreview.PerformClick()
            Assert.Single(answers.Shown)
        End Using
        Assert.Equal(tabAfter, entry.tabReceived.SelectedTabIndex)
        Assert.Null(entry.Viewer2.Document)
    End Sub

    <Fact>
    Public Sub DoubleClickingTheGodownListOpensTheListWindowForGodowns()
        Using entry As New frmReceivedDetail(), answers As New ModalAnswers()
            ' The one modal shown is the manage-detail window, which the double-click opens as the
            ' godown list window.
            WindowActions.Raise(entry.cmbGodown, "OnDoubleClick", EventArgs.Empty)
            Assert.Equal({NameOf(frmManageDetail)}, answers.Shown.ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub TheCoverPageBoxTurnsTheCoverPagePanelOnAndOff()
        Using entry As New frmReceivedDetail()
            ' The panel's Enabled follows the box both ways.
            entry.chkCoverPage.Checked = True
            Assert.True(entry.Panel3.Enabled)
            entry.chkCoverPage.Checked = False
            Assert.False(entry.Panel3.Enabled)
        End Using
    End Sub
End Class
