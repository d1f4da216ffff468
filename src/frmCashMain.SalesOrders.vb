' Loads open cash sales orders into a grid and opens the detail of the order a user double-clicks.
' The show button calls the loader, which builds a query, copies each reader row into the form's
' shared cash table and hands that table to the grid binder. The loader then resets the search
' box, count label and print button. The double-click handler keeps the focused row's OrderID in a
' form field and runs the detail display while the shared module flags mark loading and locking.
' Query text, command, reader and connection all live on the shared database module.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports System.Data.SqlClient
Imports Support

Partial Public Class frmCashMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Mode 0 limits the orders to the default store and to the module's start and end times, while
    ''' mode 1 adds no filter. Either way only orders with BaysID 0 and an unpaid balance are read:
    ''' net 100 with 40 paid leaves 60, so the order is listed, but 100 paid drops it.
    ''' </summary>
    Private Function GetSales_Orders(Optional ByVal PostMode As Byte = 0) As DataTable

        'this function get all Available Cash Sales Orders 
        DatabaseModule.SqlText = "select SALESORDER_OrderID as OrderID,SALESORDER_OrderNumber as OrderNumber,SALESORDER_CustomerName as CustomerName,EmployeeNAME as EmployeeName,SALESORDER_OrderDate as OrderDate,SALESORDER_DeliveryDate as DeliveryDate,SALESORDER_DueDate as DueDate,SALESORDER_PaidAmount as PaidAmount,SALESORDER_NetAmount as NetAmount from REAL_SalesOrders inner join REAL_View_Employees on SALESORDER_MadeByUserID=EmployeeID where SALESORDER_BaysID=0 and (SALESORDER_NetAmount-SALESORDER_PaidAmount)>0"
        Dim recordCount As Long

        Select Case PostMode
            Case 0
                DatabaseModule.SqlText = DatabaseModule.SqlText & " and SALESORDER_StoreID=@StoreID" & " and SALESORDER_OrderDate>=@StartTime" & " and SALESORDER_OrderDate<=@EndTime"
            Case 1
        End Select

        ' A fresh table replaces the shared field on each call. Its Priority column is filled from
        ' the reader's PaidAmount, which gets no column of its own.
        _cashTable = New DataTable
        ' Sales Order Table Definition
        _cashTable.Columns.Add("OrderID", GetType(Int32))
        _cashTable.Columns.Add("OrderNumber", GetType(Int32))
        _cashTable.Columns.Add("CustomerName", GetType(String))
        _cashTable.Columns.Add("EmployeeName", GetType(String))
        _cashTable.Columns.Add("OrderDate", GetType(DateTime))
        _cashTable.Columns.Add("DeliveryDate", GetType(DateTime))
        _cashTable.Columns.Add("DueDate", GetType(DateTime))
        _cashTable.Columns.Add("Priority", GetType(String))
        _cashTable.Columns.Add("NetAmount", GetType(Double))

        ' The connection is opened only if it is closed, and it is not closed here.
        If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
        DatabaseModule.Command = New OleDb.OleDbCommand(DatabaseModule.SqlText, DatabaseModule.Connection)
        ' Parameters are added only in mode 0, the only mode that appends their placeholders. They
        ' are added in the same order as those placeholders appear in the text.
        If PostMode = 0 Then
            DatabaseModule.Command.Parameters.AddWithValue("@StoreID", CStr(RecordStore.Defaults.StoreID))
            DatabaseModule.Command.Parameters.AddWithValue("@StartTime", StringDateHelpers.FormatDateLong(DatabaseModule.StartTime))
            DatabaseModule.Command.Parameters.AddWithValue("@EndTime", StringDateHelpers.FormatDateLong(DatabaseModule.EndTime))
        End If
        DatabaseModule.Reader = DatabaseModule.Command.ExecuteReader()
        Try
        ' recordCount counts every row read and feeds the Total label.
        recordCount = 0
        While DatabaseModule.Reader.Read()
            If DatabaseModule.Reader.HasRows Then
                _cashTable.Rows.Add(New Object() { _
                    DatabaseModule.Reader("OrderID"), _
                    DatabaseModule.Reader("OrderNumber"), _
                    DatabaseModule.Reader("CustomerName"), _
                    DatabaseModule.Reader("EmployeeName"), _
                    DatabaseModule.Reader("OrderDate"), _
                    DatabaseModule.Reader("DeliveryDate"), _
                    DatabaseModule.Reader("DueDate"), _
                    Me.GetPriority(CDbl(DatabaseModule.Reader("PaidAmount"))), _
                    DatabaseModule.Reader("NetAmount")})
            End If
            recordCount = recordCount + 1
        End While
        Finally
        DatabaseModule.Reader.Close()
        DatabaseModule.Command.Dispose()
        End Try

        txtSearch.Text = ""
        txtSearch.Focus()
        lblRecordCount.Text = "Total: " & CStr(recordCount) & " order(s)"
        ' This runs after the count text is set, so the period label sits 10 pixels past the count
        ' label's current right edge.
        lblPeriod.Left = lblRecordCount.Left + lblRecordCount.Width + 10
        GridCashSOS.OptionsBehavior.Editable = False
        btnPrint.Enabled = True

        Return _cashTable

    End Function

    ''' <summary>
    ''' Lists the open cash sales orders that a double-click opens: those of the store and period, or
    ''' of every store and date while the all-dates box is checked.
    ''' </summary>
    Private Sub ShowSalesOrders(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemShowAll.Click
        ' A checked box gives mode 1 and an unchecked box gives mode 0. The grid gets a newly
        ' built table on each click.
        GridBinder.Invoke(CTRLGridCashSales, GetSales_Orders(If(CHK_AllDate.Checked, CByte(1), CByte(0))))
    End Sub

    ''' <summary>
    ''' The Priority column's text for an order: the amount already paid on it.
    ''' </summary>
    Private Function GetPriority(ByVal paidAmount As Double) As String
        ' CStr formats by the current culture, so 12.5 becomes "12.5" or "12,5" depending on it.
        Return CStr(paidAmount)
    End Function

    Private Sub GridCashSOS_MouseDoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdList.DoubleClick
        Dim hitInfo As GridHitInfo
        Dim view As GridView
        ' An empty grid ignores the double-click.
        If TryCast(CTRLGridCashSales.MainView, GridView).RowCount = 0 Then
        Else
            '******************************** Get the cell that was selected **************************************************
            view = TryCast(sender, GridView)
            ' Hit-testing the click point lets a double-click on a column header exit without
            ' opening an order.
            hitInfo = view.CalcHitInfo(TryCast(e, DXMouseEventArgs).Location)
            If hitInfo.InColumn Then
                Exit Sub
            End If

            Try
                ' A null OrderID cell makes CLng throw, and the outer Catch shows that as a
                ' message.
                _lastRecordCount = CLng(GridCashSOS.GetRowCellValue(GridCashSOS.FocusedRowHandle, GridCashSOS.Columns("OrderID")))
                If IsNothing(_lastRecordCount) Or (_lastRecordCount > 0) = False Then
                    Exit Sub
                End If

                ' This is set before the second row-count check, so it stays True even when that
                ' check exits.
                DatabaseModule.IsExported = True
                If TryCast(CTRLGridCashSales.MainView, GridView).RowCount = 0 Then
                    Exit Sub
                End If

                ' The flags are reset whether or not ShowCashDetail returns normally, and any
                ' exception is shown.
                DatabaseModule.IsDataLoaded = False
                DatabaseModule.IsLocked = True

                Try
                    ShowCashDetail()
                Finally
                    DatabaseModule.IsDataLoaded = True
                    DatabaseModule.IsLocked = False
                End Try
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

End Class
