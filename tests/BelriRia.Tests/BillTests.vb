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
End Class
