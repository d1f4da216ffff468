Imports System.IO
Imports System.Windows.Forms
Imports Support

''' <summary>
''' The item search (frmSearchData) as the bill window shows it when a typed code finds nothing:
''' the bill window's lookup sets the search type (DatabaseModule.DataSource), shows the search and
''' takes its pick from DatabaseModule.UserName. The key that starts the lookup and the lookup's
''' SQL are hidden, so the job stops before the search opens; the test shows how far it gets.
''' </summary>
Public Class SearchDialogTests
    Implements IDisposable

    Private ReadOnly _session As New MainWindowSession()

    Public Sub New()
        ' An unregistered copy, as the program starts.
        AppFlags.IsQuietMode = True
        DatabaseModule.UserName = ""
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _session.Dispose()
        WindowActions.CloseAll()
    End Sub

    <Fact>
    Public Sub ACodeTypedIntoTheBillWindowStopsAtTheLookupsHiddenSqlBeforeTheSearchOpens()
        MainWindowSession.Click(_session.Main.itemINV)
        MainWindowSession.KeyDown(Application.OpenForms.OfType(Of frmInvBillMain)().Single(), Keys.Add)
        Dim bill As frmInvBillDetail = Application.OpenForms.OfType(Of frmInvBillDetail)().Single()
        bill.textBoxItmNumber.Text = "ITEM7"

        Using answers As New ModalAnswers(False)
            ' Enter is not the key that the lookup waits for: that key's code is a hidden number (0).
            WindowActions.KeyDown(bill.textBoxItmNumber, Keys.Enter)
            WindowActions.KeyPress(bill.textBoxItmNumber, ControlChars.Cr)
            Assert.Equal("ITEM7", bill.textBoxItmNumber.Text)
            ' That key runs the code through the lookup's hidden SQL, which fails there.
            Dim stopped As Exception = Record.Exception(Sub() WindowActions.KeyDown(bill.textBoxItmNumber, Keys.None))
            Assert.IsAssignableFrom(Of Data.Common.DbException)(stopped.InnerException)
            Assert.DoesNotContain(NameOf(frmSearchData), answers.Shown)
        End Using

        Assert.Empty(Application.OpenForms.OfType(Of frmSearchData)())
        Assert.Equal("", DatabaseModule.UserName)
    End Sub

    <Fact>
    Public Sub EnterOnTheEmptyResultListLeavesTheSearchOpen()
        ' The search's own SQL is hidden, so it opens with an empty result list and no current cell.
        Dim search As frmSearchData = Global.BelriRia.My.MyProject.Forms.frmSearchData
        search.Show()

        Assert.True(WindowActions.KeyDown(search.dgvData, Keys.Enter).SuppressKeyPress)
        Assert.True(search.Visible)
    End Sub
End Class

''' <summary>
''' The invoice pick (frmInvoiceData) as the invoice list's copies button shows it: the invoices it
''' lists from its own tables (seeded into a copy of the shipped database), its pick key, and the
''' invoice window it opens.
''' </summary>
Public Class InvoicePickTests
    Implements IDisposable

    Private ReadOnly _path As String = WindowActions.DatabaseCopy()
    Private ReadOnly _messages As New MessageBoxAnswers()
    ' The invoice window that Display opens reads tax codes with SQL that names no table; a
    ' message loop's handler reports it, as it does for the user.
    Private ReadOnly _onError As Threading.ThreadExceptionEventHandler = Sub(s, e) Return
    Private ReadOnly _list As frmInvoiceMain

    Public Sub New()
        AddHandler Application.ThreadException, _onError
        Dim main As frmMain = WindowActions.ShownMain(_path)
        Dim db As New clsDataBase()
        db.DoSQL("INSERT INTO TBLBUSINESSPARTNER VALUES (7, 500, 'Rama Trading')")
        ' The list shows the invoices of the kind the program keeps in its defaults (0 here).
        For Each row As String In {"1, 'INV-1', '0'", "2, 'INV-2', '0'", "3, 'QUO-3', '1'"}
            Dim v As String() = row.Split(","c)
            db.DoSQL("INSERT INTO TBLINVOICES VALUES (" & v(0) & ", '', 30, " & v(1) & ", 'Rama', '', '2026-01-05', '2026-02-04', 120.5, 120.5, 7, 1, 0, 0, 1, 1, " & v(2) & ")")
        Next
        _list = Global.BelriRia.My.MyProject.Forms.frmInvoiceMain
        _list.MdiParent = main
        _list.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        WindowActions.CloseAll()
        RemoveHandler Application.ThreadException, _onError
        _messages.Dispose()
        DatabaseModule.Connection.Close()
        File.Delete(_path)
    End Sub

    ''' <summary>Clicks the list's copies button and acts on the pick window once it is shown.</summary>
    Private Sub ClickCopies(ByVal act As Action(Of frmInvoiceData))
        Dim pick As frmInvoiceData = Global.BelriRia.My.MyProject.Forms.frmInvoiceData
        AddHandler pick.Shown, Sub() pick.BeginInvoke(act, pick)
        MainWindowSession.Click(_list.btnSend)
    End Sub

    <Fact>
    Public Sub CopiesButtonShowsTheInvoicesOfTheDefaultKindAndThePickKeyClosesIt()
        Dim listed As String() = Nothing
        Dim pick As frmInvoiceData = Nothing

        ClickCopies(Sub(p)
                        pick = p
                        listed = Enumerable.Range(0, p.gvInvoices.RowCount).Select(Function(i) CStr(p.gvInvoices.GetRowCellValue(i, "InvoiceNumber"))).ToArray()
                        WindowActions.KeyDown(p.grid, CType(ConstantTable.ReadInt32(56664), Keys))
                    End Sub)

        Assert.Equal({"INV-1", "INV-2"}, listed)
        Assert.False(pick.Visible)
    End Sub

    <Fact>
    Public Sub DisplayOpensTheInvoiceWindowInTheMainWindow()
        ClickCopies(Sub(p)
                        MainWindowSession.Click(p.itemDisplay)
                        p.Close()
                    End Sub)

        Dim invoice As frmInvoiceDetail = Application.OpenForms.OfType(Of frmInvoiceDetail)().Single()
        Assert.Same(Global.BelriRia.My.MyProject.Forms.frmMain, invoice.MdiParent)
    End Sub
End Class
