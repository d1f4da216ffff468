Imports System.Windows.Forms
Imports Support

''' <summary>
''' The invoice bill list and bill window as the main window's INV item opens them.
''' </summary>
Public Class BillTests
    Implements IDisposable

    Private ReadOnly _session As New MainWindowSession()

    Public Sub New()
        ' An unregistered copy, as the program starts.
        AppFlags.IsQuietMode = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _session.Dispose()
    End Sub

    Private Function OpenBillList() As frmInvBillMain
        MainWindowSession.Click(_session.Main.itemINV)
        Return Application.OpenForms.OfType(Of frmInvBillMain)().Single()
    End Function

    <Fact>
    Public Sub TheBillListOpensWithItsItemLineColumnsAndTheTableItsDateSearchReads()
        Dim list As frmInvBillMain = OpenBillList()

        Assert.Same(_session.Main, list.MdiParent)
        Assert.Equal(24, list.GridView1.Columns.Count)
        Assert.Equal("Σύνολο", list.GridView1.Columns.ColumnByFieldName("NoOfItm1").Caption)
        Assert.Equal("gdn_invoice_dtl", RecordStore.Defaults.InvoiceTable)
    End Sub

    <Fact>
    Public Sub TheBillListKeepsItsCurrencyColumnHidden()
        Dim list As frmInvBillMain = OpenBillList()

        Assert.False(list.GridView1.Columns.ColumnByFieldName("Currency").Visible)
    End Sub

    ''' <summary>
    ''' Opens a bill from the list with the keypad's plus key. The list's own query is a hidden
    ''' string, so the list stays empty, as it does in the running program.
    ''' </summary>
    Private Function OpenBillFromTheList() As frmInvBillDetail
        Dim list As frmInvBillMain = OpenBillList()
        RecordStore.Product.DefaultDueDays = 30
        MainWindowSession.KeyDown(list, Keys.Add)
        Return Application.OpenForms.OfType(Of frmInvBillDetail)().Single()
    End Function

    <Fact>
    Public Sub ABillOpenedFromTheListStartsFromTheDefaultsAndStopsAtTheListedBillThatTheEmptyListLacks()
        Dim bill As frmInvBillDetail = OpenBillFromTheList()

        ' The screen is reset for the bill (SetPropertiesToUI); the load then reads the key of the
        ' list's focused row, which the empty list lacks, and stops there, before it reads the bill
        ' and hides the delete button.
        Assert.Equal(-1, bill.ddlInwardOutward.SelectedIndex)
        Assert.Equal(Today.AddDays(30), bill.dtpDueDate.Value)
        Assert.True(bill.BtnDelete.Visible)
    End Sub

    <Fact>
    Public Sub ANewBillShowsTheDaysToItsDefaultDueDate()
        Dim bill As frmInvBillDetail = OpenBillFromTheList()

        Assert.Equal("30", bill.txtDueDays.Text)
    End Sub

    ''' <summary>
    ''' A double-click on the header of the bill grid's first shown column (Mono raises the grid's
    ''' MouseDoubleClick there) opens the caption window (frmDetail) on the grid's column 0 (the
    ''' hidden item code); its Load shows that column's caption and its OK writes the typed caption
    ''' back to the grid.
    ''' </summary>
    <Fact>
    Public Sub DoubleClickingTheFirstShownHeaderOpensTheCaptionWindowWhoseOKRenamesTheColumn()
        Dim bill As frmInvBillDetail = OpenBillFromTheList()
        Dim shown As DataGridViewColumn = bill.DetailGrid.Columns.Cast(Of DataGridViewColumn)().First(Function(column) column.Visible)
        Dim loaded As String = Nothing

        Using typing As New Timer() With {.Interval = 50}
            AddHandler typing.Tick, Sub()
                                        Dim detail As frmDetail = Application.OpenForms.OfType(Of frmDetail)().FirstOrDefault()
                                        If detail Is Nothing Then Return
                                        typing.Stop()
                                        loaded = detail.DetailText.Text
                                        detail.DetailText.Text = " Item code "
                                        detail.OkButton.PerformClick()
                                    End Sub
            typing.Start()
            Dim header As Drawing.Rectangle = bill.DetailGrid.GetCellDisplayRectangle(shown.Index, -1, False)
            WindowActions.Raise(bill.DetailGrid, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, header.X + 5, header.Y + 5, 0))
        End Using

        Assert.Equal("itemcd", loaded)
        Assert.Equal("Item code", bill.DetailGrid.Columns(0).HeaderText)
    End Sub
End Class
