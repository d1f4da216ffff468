Imports System.IO
Imports System.Windows.Forms
Imports Support

''' <summary>
''' The item and party search (frmSearchData) as the bill and barcode windows show it when a typed
''' code finds nothing: the name they show, the search type it takes from DatabaseModule.DataSource,
''' and the pick it hands back in DatabaseModule.UserName. (Their own lookups run the code through
''' SQL whose text is hidden, so they end before the search opens here; the tests show it through
''' the same name and holder the callers use.)
''' </summary>
Public Class SearchDialogTests
    Implements IDisposable

    Private ReadOnly _path As String = WindowActions.DatabaseCopy()
    Private ReadOnly _messages As New MessageBoxAnswers()

    Public Sub New()
        DatabaseModule.OpenConnection(_path)
        DatabaseModule.UserName = ""
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        WindowActions.CloseAll()
        _messages.Dispose()
        DatabaseModule.Connection.Close()
        File.Delete(_path)
    End Sub

    ''' <summary>
    ''' Shows the search as the bill window's lookup does (its search type, then the name it shows),
    ''' fills its list with the rows given once it is shown (the search's own queries are hidden),
    ''' and lets the user act on it. Gives back the window it showed.
    ''' </summary>
    Private Function ShowSearch(ByVal searchType As String, ByVal rows As String(), ByVal act As Action(Of frmSearchData)) As frmSearchData
        Dim search As frmSearchData = Global.BelriRia.My.MyProject.Forms.frmSearchData
        AddHandler search.Shown, Sub()
                                     Dim grid As DataGridView = search.dgvData
                                     grid.DataSource = Nothing
                                     For i As Integer = 0 To 3
                                         grid.Columns.Add("c" & i, "c" & i)
                                     Next
                                     For Each code As String In rows
                                         grid.Rows.Add(code, code, code, code)
                                     Next
                                     search.BeginInvoke(act, search)
                                 End Sub
        DatabaseModule.DataSource = searchType
        ReportContext.ActiveDocument.Instance = Global.BelriRia.My.MyProject.Forms.frmSearchData
        MeterHolder.Execute(ReportContext.ActiveDocument.Instance)
        Return search
    End Function

    Private Shared Sub ClickRow(ByVal search As frmSearchData, ByVal row As Integer)
        search.dgvData.CurrentCell = search.dgvData.Rows(row).Cells(0)
        WindowActions.Raise(search.dgvData, "OnCellClick", New DataGridViewCellEventArgs(0, row))
    End Sub

    <Fact>
    Public Sub PickedRowGoesBackToTheCallerAndTheWindowIsReleased()
        Dim billSearch As String = StringTable2.GetString(35925)

        Dim search As frmSearchData = ShowSearch(billSearch, {"ITEM7", "ITEM8"}, Sub(s) ClickRow(s, 1))

        Assert.Equal("ITEM8", DatabaseModule.UserName)
        Assert.Equal(billSearch, DatabaseModule.Caption)
        ' The closed window drops the shared names, so the next lookup opens a fresh one whose
        ' Load runs again.
        Assert.Null(ReportContext.ActiveDocument.Instance)
        Assert.NotSame(search, Global.BelriRia.My.MyProject.Forms.frmSearchData)
    End Sub

    <Fact>
    Public Sub EnterPicksTheCurrentRowAndF8ClosesWithoutAPick()
        Dim billSearch As String = StringTable2.GetString(35925)

        ShowSearch(billSearch, {"ITEM7", "ITEM8"}, Sub(s)
                                                       s.dgvData.CurrentCell = s.dgvData.Rows(1).Cells(2)
                                                       WindowActions.KeyDown(s.dgvData, Keys.Enter)
                                                   End Sub)
        Assert.Equal("ITEM8", DatabaseModule.UserName)

        DatabaseModule.UserName = ""
        Dim search As frmSearchData = ShowSearch(billSearch, {"ITEM7"}, Sub(s) WindowActions.KeyDown(s, Keys.F8))
        Assert.Equal("", DatabaseModule.UserName)
        Assert.False(search.Visible)
    End Sub

    <Fact>
    Public Sub SearchTypeThatNoCaseNamesClosesOnAClickWithNothingPicked()
        Dim search As frmSearchData = ShowSearch("Unknown kind", {"ITEM7"}, Sub(s) ClickRow(s, 0))

        Assert.Equal("Unknown kind", DatabaseModule.Caption)
        Assert.Equal("", DatabaseModule.UserName)
        Assert.False(search.Visible)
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
