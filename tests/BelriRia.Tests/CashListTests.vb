Imports System.IO
Imports System.Windows.Forms
Imports Support

''' <summary>
''' The cash list as the main window's menu opens it: its tool bar's items and buttons.
''' </summary>
Public Class CashListTests
    Implements IDisposable

    ''' <summary>
    ''' Each test works on its own copy of the database; Dispose closes the connection before
    ''' deleting this file, since the file cannot go while it is still open.
    ''' </summary>
    Private ReadOnly _path As String = WindowActions.DatabaseCopy()
    Private ReadOnly _db As New clsDataBase()
    ''' <summary>
    ''' A handler that does nothing, added to Application.ThreadException so that an exception
    ''' raised inside a window's event handler during a click does not end the run; Dispose removes
    ''' it again.
    ''' </summary>
    Private ReadOnly _onError As Threading.ThreadExceptionEventHandler = Sub(s, e) Return
    ''' <summary>
    ''' The quiet flag is read before any test changes it, so that Dispose can put it back after
    ''' AddOpensTheCashSaleWindow sets it to False.
    ''' </summary>
    Private ReadOnly _quiet As Boolean = AppFlags.IsQuietMode

    Public Sub New()
        ' The connection is opened on this test's copy before any test inserts rows through _db.
        DatabaseModule.OpenConnection(_path)
        AddHandler Application.ThreadException, _onError
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Windows close first, while the connection is still open; the connection closes next and
        ' the file is deleted last.
        WindowActions.CloseAll()
        AppFlags.IsQuietMode = _quiet
        RemoveHandler Application.ThreadException, _onError
        DatabaseModule.Connection.Close()
        File.Delete(_path)
    End Sub

    Private Function CashList() As frmCashMain
        ' Opens the list as the menu does; Single fails the test if no list, or more than one, is
        ' open after the click.
        Dim main As frmMain = WindowActions.ShownMain(_path)
        WindowActions.Click(main.RibbonBar6, main.itemCash)
        Return Application.OpenForms.OfType(Of frmCashMain)().Single()
    End Function

    <Fact>
    Public Sub AddOpensTheCashSaleWindow()
        ' Quiet mode is off for this test only; Dispose restores the value read when the class was
        ' built.
        AppFlags.IsQuietMode = False
        Dim list As frmCashMain = CashList()
        ' The new sale's name suggestions run the window's hidden query, whose error box is answered.
        Using New ModalAnswers()
            WindowActions.Click(list.Mtb_Main, list.itemAdd)
        End Using
        Assert.Single(Application.OpenForms.OfType(Of frmCashDetail)())
    End Sub

    <Fact>
    Public Sub ShowAllListsTheOpenSalesOrdersOfEveryDateWhileAllDatesIsChecked()
        ' Employee 7 is the maker of both orders inserted below.
        _db.DoSQL("INSERT INTO REAL_View_Employees VALUES (7, 'Ann')")
        ' Order 1 has 10 paid of 50 and order 2 has 50 of 50; the test expects only order 1 to be
        ' listed.
        _db.DoSQL("INSERT INTO REAL_SalesOrders (SALESORDER_OrderID, SALESORDER_OrderNumber, SALESORDER_CustomerName, SALESORDER_MadeByUserID, SALESORDER_OrderDate, SALESORDER_DeliveryDate, SALESORDER_DueDate, SALESORDER_PaidAmount, SALESORDER_NetAmount, SALESORDER_BaysID, SALESORDER_StoreID) VALUES (1, 101, 'Open', 7, '2020-01-02', '2020-01-03', '2020-01-04', 10, 50, 0, 'X')")
        _db.DoSQL("INSERT INTO REAL_SalesOrders (SALESORDER_OrderID, SALESORDER_OrderNumber, SALESORDER_CustomerName, SALESORDER_MadeByUserID, SALESORDER_OrderDate, SALESORDER_DeliveryDate, SALESORDER_DueDate, SALESORDER_PaidAmount, SALESORDER_NetAmount, SALESORDER_BaysID, SALESORDER_StoreID) VALUES (2, 102, 'Paid', 7, '2020-01-02', '2020-01-03', '2020-01-04', 50, 50, 0, 'X')")
        Dim list As frmCashMain = CashList()
        ' All Dates is checked so that the 2020 order dates are not filtered out.
        list.CHK_AllDate.Checked = True

        WindowActions.Click(list.Mtb_Main, list.btnItemShowAll)

        Assert.Equal(1, list.GrdList.RowCount)
        Assert.Equal(1, CInt(list.GrdList.GetRowCellValue(0, "OrderID")))
    End Sub

    <Fact>
    Public Sub CancelPutsTheBillsPackedItemsBackAndClosesTheList()
        ' The two rows differ only in their last value, 9 and 8; the Tag set below to 9 names the
        ' first of them.
        _db.DoSQL("INSERT INTO tblSales VALUES (1, 'Box', 4, 3, 'Pack', 9)")
        _db.DoSQL("INSERT INTO tblSales VALUES (2, 'Box', 4, 3, 'Pack', 8)")
        KeyFields.PackKey = 3
        Dim list As frmCashMain = CashList()
        list.txtBillNumber2.Tag = 9

        ' Any box that Cancel shows is answered inside this block.
        Using New ModalAnswers()
            WindowActions.Click(list.Mtb_Main, list.btnCancel)
        End Using

        ' Only the row for bill 9 is expected to turn to Save with 0 packed; the other row keeps
        ' Pack and 4.
        Assert.Equal("Save|0;Pack|4", String.Join(";", ExecSQLReturnDT("SELECT Status, PackedQuantity FROM tblSales ORDER BY BillNumberFull DESC").Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString() & "|" & r(1).ToString())))
        Assert.Empty(Application.OpenForms.OfType(Of frmCashMain)())
    End Sub

    <Fact>
    Public Sub TheToolBarMovesThroughTheListAndCloses()
        _db.DoSQL("INSERT INTO REAL_View_Employees VALUES (7, 'Ann')")
        For id As Integer = 1 To 3
            ' Three orders, numbered 101 to 103 and each with 10 paid of 50, so all three are
            ' listed.
            _db.DoSQL("INSERT INTO REAL_SalesOrders (SALESORDER_OrderID, SALESORDER_OrderNumber, SALESORDER_CustomerName, SALESORDER_MadeByUserID, SALESORDER_OrderDate, SALESORDER_DeliveryDate, SALESORDER_DueDate, SALESORDER_PaidAmount, SALESORDER_NetAmount, SALESORDER_BaysID, SALESORDER_StoreID) VALUES (" & id & ", " & (100 + id) & ", 'Open', 7, '2020-01-02', '2020-01-03', '2020-01-04', 10, 50, 0, 'X')")
        Next
        Dim list As frmCashMain = CashList()
        list.CHK_AllDate.Checked = True
        WindowActions.Click(list.Mtb_Main, list.btnItemShowAll)

        ' Row handles count from 0, so the last of three rows is 2; Previous steps back to 1 and
        ' First goes to 0.
        WindowActions.Click(list.Mtb_Main, list.btnLast)
        Assert.Equal(2, list.GrdList.FocusedRowHandle)
        WindowActions.Click(list.Mtb_Main, list.btnPrevious)
        Assert.Equal(1, list.GrdList.FocusedRowHandle)
        WindowActions.Click(list.Mtb_Main, list.btnFirst)
        Assert.Equal(0, list.GrdList.FocusedRowHandle)

        WindowActions.Click(list.Mtb_Main, list.btnClose)
        Assert.Empty(Application.OpenForms.OfType(Of frmCashMain)())
    End Sub
End Class
