Imports System.IO
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports Support

''' <summary>
''' The start: frmMain's Load as the program runs it.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub LoadKeepsTheLicenceStateAndBuildsTheConnectionOnTheKeptPath()
        Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\BelriRia", False)
        ' Where the kept path names a file that an earlier test left, Load reads its settings and
        ' answers their hidden query with a message box, which is closed as the user would.
        Using main As New BelriRia.frmMain(), answers As New ModalAnswers()
            main.Show()

            Dim reg As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\BelriRia")
            Assert.Equal(DatabaseModule.LabelText, CStr(reg.GetValue("LastUsername")))
            Assert.Equal("False", CStr(reg.GetValue("StartControl")))
            Assert.Equal(DatabaseModule.LabelText, DatabaseModule.Connection.ConnectionString)
            Assert.Equal(ConnectionState.Closed, DatabaseModule.Connection.State)
            Assert.True(main.Visible)

            AppFlags.CloseCheck = True
            main.Close()
            AppFlags.CloseCheck = False
        End Using
    End Sub

    ''' <summary>
    ''' The start reads the database that Dbsource.ini beside the program names (a copy of the
    ''' database the build ships, here) and the quotation list's count reads its table: an
    ''' unregistered copy with eleven quotations is stopped.
    ''' </summary>
    <Fact>
    Public Sub TheStartOpensTheDatabaseDbsourceIniNamesAndTheQuotationCountReadsIt()
        Dim database As String = WindowActions.DatabaseCopy()
        Dim ini As String = Path.Combine(Application.StartupPath, "Dbsource.ini")
        File.WriteAllLines(ini, {"[Database]", "Source=" & database})
        Dim label As String = DatabaseModule.LabelText
        Dim onError As Threading.ThreadExceptionEventHandler = Sub(s, e) Return
        AddHandler Application.ThreadException, onError
        Try
            DatabaseModule.OpenConnection(database)
            Dim data As New clsDataBase()
            For i As Integer = 1 To 11
                data.DoSQL("INSERT INTO QOTHD (HNMBR, HBRAC) VALUES ('Q" & i & "', 0)")
            Next
            DatabaseModule.Connection.Close()

            Using answers As New ModalAnswers()
                Dim main As frmMain = Global.BelriRia.My.MyProject.Forms.frmMain
                main.Show()
                Assert.Equal(database, DatabaseModule.LabelText)
                Assert.Equal(database, DatabaseModule.Connection.ConnectionString)
                WindowActions.Click(main.RibbonBar6, main.itemQuotation)
                Dim list As frmQuotationMain = main.MdiChildren.OfType(Of frmQuotationMain)().Single()
                MainWindowSession.Click(list.ButtonItem1)
                Assert.Contains("The number of quotations allowed in this edition has been reached.", answers.Shown)
            End Using
        Finally
            WindowActions.CloseAll()
            RemoveHandler Application.ThreadException, onError
            DatabaseModule.Connection.Close()
            DatabaseModule.LabelText = label
            File.Delete(ini)
            File.Delete(database)
        End Try
    End Sub

    ''' <summary>
    ''' The margins that Setup Print saved come back at the start, under the names the 5-layer and
    ''' 6-layer receipts read.
    ''' </summary>
    <Fact>
    Public Sub TheStartLoadsTheSavedMarginsForTheLayeredReceipts()
        Dim keys As String() = {"Top5Layer1", "Top5Layer2", "Top6Layer1", "Top6Layer2"}
        Dim kept As String() = keys.Select(Function(k) SettingsStore.ReadValue("Margin", k, "0")).ToArray()
        Dim saved As Double() = {1.5, -2.25, 3, 4.75}
        For i As Integer = 0 To 3
            SettingsStore.Write("Margin", keys(i), CStr(saved(i)))
        Next
        Try
            Using main As New BelriRia.frmMain(), answers As New ModalAnswers()
                main.Show()
                Assert.Equal(saved, {AppFlags.VerticalOffset, AppFlags.TopOffset, AppFlags.HeightAdjustment, AppFlags.MarginLeft})
                AppFlags.CloseCheck = True
                main.Close()
                AppFlags.CloseCheck = False
            End Using
        Finally
            For i As Integer = 0 To 3
                SettingsStore.Write("Margin", keys(i), kept(i))
            Next
            AppFlags.LoadMargins()
        End Try
    End Sub
End Class
