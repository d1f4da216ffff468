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

    ''' <summary>
    ''' Opens a bill from the list with the keypad's plus key, the list showing one bill line (its
    ''' own query is a hidden string, so the test gives it the line it would read).
    ''' </summary>
    Private Function OpenBillFromTheList() As frmInvBillDetail
        Dim list As frmInvBillMain = OpenBillList()
        Dim lines As New DataTable()
        lines.Columns.Add("ItmName", GetType(String))
        lines.Rows.Add("7")
        list.GridControl1.DataSource = lines
        RecordStore.Product.DefaultDueDays = 30
        MainWindowSession.KeyDown(list, Keys.Add)
        Return Application.OpenForms.OfType(Of frmInvBillDetail)().Single()
    End Function

    <Fact>
    Public Sub ABillOpenedFromTheListStartsFromTheDefaultsAndLoadsTheListedBill()
        _session.Messages.Shown.Clear()

        Dim bill As frmInvBillDetail = OpenBillFromTheList()

        ' The screen is reset for the bill (SetPropertiesToUI), then the bill is read: its query is
        ' a hidden string, so the read ends in its error message.
        Assert.Equal(-1, bill.ddlInwardOutward.SelectedIndex)
        Assert.Equal(Today.AddDays(30), bill.dtpDueDate.Value)
        Assert.NotEmpty(_session.Messages.Shown)
    End Sub

    <Fact>
    Public Sub DoubleClickingTheFirstColumnHeaderOpensTheCaptionWindowOnIt()
        Dim bill As frmInvBillDetail = OpenBillFromTheList()
        Dim caption As String = bill.DetailGrid.Columns(0).HeaderText

        Using answers As New ModalAnswers()
            GetType(DataGridView).GetMethod("OnColumnHeaderMouseDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(bill.DetailGrid, New Object() {New DataGridViewCellMouseEventArgs(0, -1, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))})
            Assert.Equal({"frmDetail"}, answers.Shown)
        End Using
        Assert.Equal(caption.Trim(), bill.DetailGrid.Columns(0).HeaderText)
    End Sub
End Class
