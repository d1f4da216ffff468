Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports Support

''' <summary>
''' The Setup tab's windows: locating the database (Dbsource.ini in the program's folder, then the
''' sign-in), backing up and compacting the database that the program holds (through the JRO
''' stand-in), the print margins, and the company setup's rules that run with the hidden texts
''' empty. Each test works in a temp folder of its own, on copies of the shipped database; the
''' settings files that the windows keep beside the program are removed after it.
''' </summary>
Public Class SetupTests
    Implements IDisposable

    Private ReadOnly _dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    Private ReadOnly _ini As String = Path.Combine(Application.StartupPath, "Dbsource.ini")
    Private ReadOnly _bak As String = Global.BelriRia.My.MyProject.Application.Info.DirectoryPath & ".bak"
    Private ReadOnly _label As String = DatabaseModule.LabelText
    Private ReadOnly _margins As Double() = {AppFlags.Top5Layer1, AppFlags.Top5Layer2, AppFlags.Top6Layer1, AppFlags.Top6Layer2}
    ' SettingsStore keeps the margins under the program's product name.
    Private Shared ReadOnly MarginKey As String = "Software\VB and VBA Program Settings\" & GetType(SettingsStore).Assembly.GetCustomAttribute(Of AssemblyProductAttribute)().Product & "\Margin"
    Private Shared ReadOnly MarginNames As String() = {"Top5Layer1", "Top5Layer2", "Top6Layer1", "Top6Layer2"}
    Private ReadOnly _savedMargins As String() = MarginNames.Select(Function(k) SettingsStore.ReadValue("Margin", k, Nothing)).ToArray()
    ' The start window that closing Backup and Compact brings back reports its layout errors through
    ' the message loop's handler, as it does for the user.
    Private ReadOnly _onError As Threading.ThreadExceptionEventHandler = Sub(sender, e) Return

    Public Sub New()
        AddHandler Application.ThreadException, _onError
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing the backup and compact windows brings back the start window inside the main window.
        WindowActions.CloseAll()
        DatabaseModule.Connection?.Close()
        RemoveHandler Application.ThreadException, _onError
        DatabaseModule.LabelText = _label
        AppFlags.Top5Layer1 = _margins(0) : AppFlags.Top5Layer2 = _margins(1) : AppFlags.Top6Layer1 = _margins(2) : AppFlags.Top6Layer2 = _margins(3)
        Using margin As RegistryKey = Registry.CurrentUser.OpenSubKey(MarginKey, True)
            For i As Integer = 0 To 3
                If margin Is Nothing Then Exit For
                Dim key As String = MarginNames(i)
                If _savedMargins(i) Is Nothing Then margin.DeleteValue(key, False) Else margin.SetValue(key, _savedMargins(i))
            Next
        End Using
        If _savedMargins.All(Function(v) v Is Nothing) Then Registry.CurrentUser.DeleteSubKey(MarginKey, False)
        File.Delete(_ini)
        File.Delete(_bak)
        Directory.Delete(_dir, True)
    End Sub

    Private Function NewFile(ByVal name As String, Optional ByVal bytes As Byte() = Nothing) As String
        Dim file As String = Path.Combine(_dir, name)
        IO.File.WriteAllBytes(file, If(bytes, New Byte() {}))
        Return file
    End Function

    Private Shared Sub WriteSettings(ByVal file As String, ByVal source As String)
        IO.File.WriteAllLines(file, {"[Database]", "Source=" & source})
    End Sub

    ''' <summary>A copy of the shipped database in the test's folder, under the given name.</summary>
    Private Function DatabaseIn(ByVal name As String) As String
        Dim file As String = Path.Combine(_dir, name)
        IO.File.Move(WindowActions.DatabaseCopy(), file)
        Return file
    End Function

    ''' <summary>
    ''' The main window as the program starts it, on its Setup tab: Dbsource.ini beside the program
    ''' names a Billxpress.mdb (written as the build writes it), and the window's Load reads it into
    ''' the path the program holds (DatabaseModule.LabelText).
    ''' </summary>
    Private Function MainOnItsDatabase() As frmMain
        Dim database As String = DatabaseIn("Billxpress.mdb")
        WriteSettings(_ini, database)
        Dim main As frmMain = Nothing
        ' Its settings query is a hidden string; the message about it is closed as the user would.
        ClosingDialogs(Sub() main = WindowActions.ShownMain(database))
        main.RibbonControl1.SelectedRibbonTabItem = main.RibbonTabItem3
        Return main
    End Function

    ''' <summary>
    ''' Answers Mono's folder dialog (a CommonDialog's DialogForm) by choosing the folder and OK.
    ''' </summary>
    Private Shared Function ChooseFolder(ByVal window As Form, ByVal folder As String) As Boolean
        Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
        If window.GetType().Name <> "DialogForm" Then Return False
        Dim dialog As FolderBrowserDialog = TryCast(window.GetType().GetField("owner", Flags).GetValue(window), FolderBrowserDialog)
        If dialog Is Nothing Then Return False
        dialog.SelectedPath = folder
        CType(GetType(FolderBrowserDialog).GetField("okButton", Flags).GetValue(dialog), Button).PerformClick()
        Return True
    End Function

    Private Shared Sub Raise(ByVal box As Control, ByVal handler As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, New Object() {e})
    End Sub

    ''' <summary>
    ''' Runs the action while a timer closes each modal window it shows (message boxes, the sign-in,
    ''' the progress window), as the user's OK would, unless the answer takes the window (it then
    ''' acts on it once, as the user would); gives the closed windows' titles in order.
    ''' </summary>
    Private Shared Function ClosingDialogs(ByVal action As Action, Optional ByVal answer As Func(Of Form, Boolean) = Nothing) As List(Of String)
        Dim titles As New List(Of String)
        Dim answered As New HashSet(Of Form)
        Using closer As New Timer With {.Interval = 200}
            AddHandler closer.Tick, Sub()
                                        For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso Not answered.Contains(f)).ToList()
                                            If answer IsNot Nothing AndAlso answer(box) Then
                                                answered.Add(box)
                                            Else
                                                titles.Add(box.Text)
                                                box.Close()
                                            End If
                                        Next
                                    End Sub
            closer.Start()
            action()
        End Using
        Return titles
    End Function

    <Fact>
    Public Sub LocateSaveWritesTheChosenPathToDbsourceIniThenAsksForTheSignIn()
        WriteSettings(_ini, NewFile("Old.mdb"))
        DatabaseModule.LabelText = ""
        Dim chosen As String = NewFile("Billxpress.mdb")
        Dim window As New frmLocateDB()
        Dim titles As List(Of String) = ClosingDialogs(Sub()
                                                           window.Show()
                                                           ' The path that Browse puts in the box once a Billxpress.mdb is picked.
                                                           window.MdbLocationBox.Text = chosen
                                                           window.SaveButton.PerformClick()
                                                       End Sub)

        Assert.Equal({"Login"}, titles)
        Assert.Equal({"[Database]", "Source=" & chosen}, File.ReadAllLines(_ini).Where(Function(l) l <> ""))
        ' The located file is the one the program uses from now on.
        Assert.Equal(chosen, DatabaseModule.LabelText)
        Assert.False(window.Visible)
    End Sub

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub LocateLoadShowsTheIniPathUnlessAPathIsAlreadyHeld(ByVal pathHeld As Boolean)
        Dim kept As String = NewFile("Billxpress.mdb")
        Dim held As String = If(pathHeld, NewFile("Held.mdb"), "")
        WriteSettings(_ini, kept)
        DatabaseModule.LabelText = held
        Using window As New frmLocateDB()
            Assert.Empty(ClosingDialogs(AddressOf window.Show))

            Assert.Equal(If(pathHeld, held, kept), window.MdbLocationBox.Text)
            Assert.Equal(If(pathHeld, held, kept), DatabaseModule.LabelText)
        End Using
    End Sub

    <Fact>
    Public Sub LocateLoadWithoutTheIniKeepsTheDefaultDatabaseInANewOne()
        Dim folder As String = Path.Combine(Application.StartupPath, "Database")
        Dim made As Boolean = Not Directory.Exists(folder)
        Directory.CreateDirectory(folder)
        File.WriteAllText(Path.Combine(folder, "Billxpress.mdb"), "")
        Try
            Using window As New frmLocateDB()
                Assert.Empty(ClosingDialogs(AddressOf window.Show))
            End Using
            Dim expected As String = StringDateHelpers.NormalizeText(Application.StartupPath) & "\Database\Billxpress.mdb"
            Assert.Equal(expected, DatabaseModule.LabelText)
            Assert.Contains("Source=" & expected, File.ReadAllLines(_ini))
        Finally
            File.Delete(Path.Combine(folder, "Billxpress.mdb"))
            If made Then Directory.Delete(folder)
        End Try
    End Sub

    <Fact>
    Public Sub LocateLoadWithoutTheIniOrTheDefaultDatabaseWarnsAndLeavesTheIniEmpty()
        Using window As New frmLocateDB()
            Assert.Equal({"Billxpress"}, ClosingDialogs(AddressOf window.Show))
        End Using
        Assert.Equal("", File.ReadAllText(_ini))
    End Sub

    <Fact>
    Public Sub TheLocationBoxTakesNoTypedKeys()
        Using window As New frmLocateDB()
            Dim typed As New KeyPressEventArgs("C"c)
            Raise(window.MdbLocationBox, "OnKeyPress", typed)
            Assert.True(typed.Handled)
        End Using
    End Sub

    ''' <summary>
    ''' Setup, Backup: the window shows the database that the program holds, Browse names a folder
    ''' after the file and the time inside the chosen one, and Backup writes the copy there under the
    ''' file's own name.
    ''' </summary>
    <Fact>
    Public Sub BackupFromTheRibbonCopiesTheProgramsDatabaseIntoTheChosenFolder()
        Dim main As frmMain = MainOnItsDatabase()
        Dim held As String = DatabaseModule.LabelText
        Dim chosen As String = Directory.CreateDirectory(Path.Combine(_dir, "Backups")).FullName
        Dim shownSource As String = Nothing
        Dim titles As List(Of String) = ClosingDialogs(
            Sub() WindowActions.Click(main.RibbonBar3, main.itemBackup),
            Function(window)
                Dim backup As frmBackupDB = TryCast(window, frmBackupDB)
                If backup Is Nothing Then Return ChooseFolder(window, chosen)
                shownSource = backup.SourceFileTextBox.Text
                ' A backup that does not run leaves the window open; the user then closes it.
                backup.BeginInvoke(Sub()
                                       backup.BrowseDestButton.PerformClick()
                                       backup.BackupButton.PerformClick()
                                       If Not backup.IsDisposed Then backup.Close()
                                   End Sub)
                Return True
            End Function)

        Assert.Equal(held, shownSource)
        Assert.Equal({"Backup"}, titles)
        Dim copy As String = Directory.GetFiles(chosen, "*", SearchOption.AllDirectories).Single()
        Assert.Equal("Billxpress.mdb", Path.GetFileName(copy))
        Assert.StartsWith("Billxpress.mdb_" & Now.Year & "_", Path.GetFileName(Path.GetDirectoryName(copy)))
        Assert.Equal(chosen, Path.GetDirectoryName(Path.GetDirectoryName(copy)))
        Assert.Equal(File.ReadAllBytes(held), File.ReadAllBytes(copy))
        Assert.Equal(held, DatabaseModule.LabelText)
    End Sub

    ''' <summary>
    ''' Backup's Close gives the main window back its clicks: under Mono a shown dialog that is only
    ''' disposed leaves the windows that ShowDialog disabled as they are.
    ''' </summary>
    <Fact>
    Public Sub BackupsCloseGivesTheMainWindowBackItsClicks()
        Dim main As frmMain = MainOnItsDatabase()
        Dim shown As frmBackupDB = Nothing

        ClosingDialogs(Sub() WindowActions.Click(main.RibbonBar3, main.itemBackup),
                       Function(window)
                           Dim backup As frmBackupDB = TryCast(window, frmBackupDB)
                           If backup Is Nothing Then Return False
                           shown = backup
                           backup.BeginInvoke(Sub() backup.CloseButton.PerformClick())
                           Return True
                       End Function)

        Assert.NotNull(shown)
        Assert.True(main.Enabled)
    End Sub

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub BackupWithoutASourceOrATargetAsksForItAndCopiesNothing(ByVal noSource As Boolean)
        ' The database that the program holds, as Locate DB saves it.
        DatabaseModule.LabelText = NewFile("Billxpress.mdb", {7})
        Dim target As String = Path.Combine(_dir, "Backup.mdb")
        Using window As New frmBackupDB()
            Dim titles As List(Of String) = ClosingDialogs(Sub()
                                                               window.Show()
                                                               If noSource Then window.SourceFileTextBox.Text = "" : window.DestFileTextBox.Text = target
                                                               window.BackupButton.PerformClick()
                                                           End Sub)

            Assert.Equal({"Backup"}, titles)
            Assert.Same(If(noSource, window.BrowseSourceButton, window.BrowseDestButton), window.ActiveControl)
        End Using
        Assert.False(File.Exists(target))
    End Sub

    ''' <summary>
    ''' Backup with no database, at two starts whose Dbsource.ini names none: the settings file that the
    ''' first left empty gives the second the same warning, and the window stays open.
    ''' </summary>
    <Fact>
    Public Sub BackupWithNoDatabaseWarnsAgainAtTheNextStartAndStaysOpen()
        For Each start As Integer In {1, 2}
            ' Each start reads the empty Source= of Dbsource.ini into the path the program holds.
            DatabaseModule.LabelText = ""
            Using window As New frmBackupDB()
                Assert.Equal({"Database backup"}, ClosingDialogs(AddressOf window.Show))
                Assert.True(window.Visible)
            End Using
        Next
        Assert.Equal("", File.ReadAllText(_bak))
    End Sub

    ''' <summary>
    ''' Setup, Compact (Yes to its question): the database that the program holds, chosen in the
    ''' window as Browse hands it on this system, is written back smaller with its rows, under its
    ''' own name in its own folder.
    ''' </summary>
    <Fact>
    Public Sub CompactFromTheRibbonShrinksTheProgramsDatabaseInItsPlace()
        Dim main As frmMain = MainOnItsDatabase()
        Dim held As String = DatabaseModule.LabelText
        Dim data As New clsDataBase()
        ' Rows entered and deleted again leave free pages for the compaction to drop.
        For i As Integer = 1 To 200
            data.DoSQL("INSERT INTO Employees (EmployeeFirstName) VALUES ('" & New String("x"c, 2000) & "')")
        Next
        data.DoSQL("DELETE FROM Employees WHERE EmployeeID > 1")
        Dim before As Long = New FileInfo(held).Length
        ClosingDialogs(Sub() WindowActions.Click(main.RibbonBar3, main.itemCompact),
                       Function(window)
                           Dim yes As Button = window.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = "Yes")
                           If yes IsNot Nothing Then yes.PerformClick()
                           Dim compact As frmCompactDB = TryCast(window, frmCompactDB)
                           If compact IsNot Nothing Then
                               compact.SourceFileTextBox.Text = held
                               ' A compaction that fails leaves the window open; the user then closes it.
                               compact.BeginInvoke(Sub()
                                                       compact.CompactButton.PerformClick()
                                                       If Not compact.IsDisposed Then compact.Close()
                                                   End Sub)
                           End If
                           ' The progress window closes itself.
                           Return yes IsNot Nothing OrElse compact IsNot Nothing OrElse TypeOf window Is frmProgressUpdate
                       End Function)

        Assert.True(New FileInfo(held).Length < before)
        Assert.Equal(1L, data.RecordCount("SELECT * FROM Employees"))
        Assert.Equal({held}, Directory.GetFiles(_dir))
        Assert.True(main.Enabled)
    End Sub

    <Fact>
    Public Sub CompactWithNoDatabaseChosenAsksForOne()
        ' The program's connection, which the window closes before it compacts.
        DatabaseModule.OpenConnection(DatabaseIn("Billxpress.mdb"))
        Using window As New frmCompactDB()
            Dim titles As List(Of String) = ClosingDialogs(Sub()
                                                               window.Show()
                                                               window.CompactButton.PerformClick()
                                                           End Sub)

            Assert.Single(titles)
            Assert.Same(window.BrowseSourceButton, window.ActiveControl)
        End Using
    End Sub

    <Fact>
    Public Sub MarginsLoadTheKeptValuesEvenAboveTheBoxesDefaultRange()
        AppFlags.Top5Layer1 = 150 : AppFlags.Top5Layer2 = 0.5 : AppFlags.Top6Layer1 = 1234.25 : AppFlags.Top6Layer2 = 101
        Using window As New frmSetMargin()
            window.Show()
            Assert.Equal({150D, 0.5D, 1234.25D, 101D}, {window.Top5Layer1Input.Value, window.Top5Layer2Input.Value, window.Top6Layer1Input.Value, window.Top6Layer2Input.Value})
        End Using
    End Sub

    <Theory>
    <InlineData("Top5Layer1")>
    <InlineData("Top5Layer2")>
    <InlineData("Top6Layer1")>
    <InlineData("Top6Layer2")>
    Public Sub AMarginBoxTurnsEnterIntoTabAndMarksEveryOtherKeyHandled(ByVal box As String)
        Using window As New frmSetMargin()
            Dim input As Control = window.Controls.Find("ud" & box, True).Single()
            Dim enter As New KeyEventArgs(Keys.Enter)
            Dim digit As New KeyEventArgs(Keys.D5)
            Raise(input, "OnKeyDown", enter)
            Raise(input, "OnKeyDown", digit)

            Assert.True(enter.SuppressKeyPress)
            Assert.True(digit.Handled)
            Assert.False(digit.SuppressKeyPress)
        End Using
    End Sub

    <Theory>
    <InlineData("Top5Layer1")>
    <InlineData("Top6Layer1")>
    <InlineData("Top6Layer2")>
    Public Sub EnteringAMarginBoxKeepsItsValueAndPutsANegativeOneBackToZero(ByVal box As String)
        Using window As New frmSetMargin()
            Dim input As NumericUpDown = CType(window.Controls.Find("ud" & box, True).Single(), NumericUpDown)
            window.Show()
            input.Value = 12.5D
            Raise(input, "OnEnter", EventArgs.Empty)
            input.Value = -1D
            Raise(input, "OnEnter", EventArgs.Empty)

            Assert.Equal(12.5, CDbl(GetType(AppFlags).GetField(box, BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)))
            Assert.Equal(0D, input.Value)
        End Using
    End Sub

    <Theory>
    <InlineData("Top5Layer2")>
    <InlineData("Top6Layer2")>
    Public Sub EnteringASecondLayerBoxSavesItsMarginInTheSettings(ByVal box As String)
        Using window As New frmSetMargin()
            Dim input As NumericUpDown = CType(window.Controls.Find("ud" & box, True).Single(), NumericUpDown)
            window.Show()
            input.Value = 7.25D
            Raise(input, "OnEnter", EventArgs.Empty)

            Assert.Equal(CStr(7.25), SettingsStore.ReadValue("Margin", box, ""))
        End Using
    End Sub

    <Theory>
    <InlineData("Top5Layer1")>
    <InlineData("Top5Layer2")>
    <InlineData("Top6Layer1")>
    <InlineData("Top6Layer2")>
    Public Sub LeavingAMarginBoxKeepsAndSavesTheEditedMargin(ByVal box As String)
        Using window As New frmSetMargin()
            Dim input As NumericUpDown = CType(window.Controls.Find("ud" & box, True).Single(), NumericUpDown)
            window.Show()
            Raise(input, "OnEnter", EventArgs.Empty)
            input.Value = 7.25D
            Raise(input, "OnLeave", EventArgs.Empty)

            Assert.Equal(7.25, CDbl(GetType(AppFlags).GetField(box, BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)))
            Assert.Equal(CStr(7.25), SettingsStore.ReadValue("Margin", box, ""))
        End Using
    End Sub

    ''' <summary>
    ''' The company setup window after its Load; the setup's own query is hidden text, so Load
    ''' reports its error in a message that the closer answers.
    ''' </summary>
    Private Function ShownCompanySetup() As frmCompanySetup
        DatabaseModule.OpenConnection(DatabaseIn("Company.mdb"))
        Dim window As New frmCompanySetup()
        ClosingDialogs(AddressOf window.Show)
        Return window
    End Function

    <Fact>
    Public Sub CompanySetupLoadPutsTheOptionListsOnNoAndListsTheYearsFrom1950()
        Using window As frmCompanySetup = ShownCompanySetup()
            Assert.Equal({"No", "Yes"}, window.cmbVatShow.Items.Cast(Of String)())
            Assert.Equal(0, window.cmbShowPrintAll.SelectedIndex)
            Assert.Equal(Enumerable.Range(1950, Year(Now) - 1949), window.cmbPayroll_Year.Items.Cast(Of Integer)())
            Assert.Equal(window.cmbPayroll_Year.Items.Count, window.cmbExpensesYear.Items.Count)
        End Using
    End Sub

    <Theory>
    <InlineData("")>
    <InlineData("123")>
    Public Sub CompanySetupSaveRefusesAnEmptyOrNumericName(ByVal name As String)
        Using window As frmCompanySetup = ShownCompanySetup()
            window.txtCompanyName.Text = name
            ' Its detail is blank, so a save that went on would untick it.
            window.chkDetail1.Checked = True

            Assert.Equal({"Company Setup"}, ClosingDialogs(AddressOf window.btnSave.PerformClick))
            Assert.True(window.chkDetail1.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub CompanySetupSaveUnticksTheOptionsWhoseDetailIsBlank()
        Using window As frmCompanySetup = ShownCompanySetup()
            window.txtCompanyName.Text = "Acme Trading"
            window.chkDetail1.Checked = True : window.txtDetail1.Text = "  "
            window.chkDetail2.Checked = True : window.txtDetail2.Text = "Net 30"
            ' The save's own SQL is hidden text and fails after this; only the options are checked.
            ClosingDialogs(Sub() Record.Exception(AddressOf window.btnSave.PerformClick))

            Assert.False(window.chkDetail1.Checked)
            Assert.True(window.chkDetail2.Checked)
        End Using
    End Sub

    ''' <summary>
    ''' Backup's path boxes, Browse buttons, Backup and Close are the front controls where they stand.
    ''' </summary>
    <Fact>
    Public Sub BackupWindowShowsItsBoxesAndButtonsInFront()
        DatabaseModule.LabelText = NewFile("Billxpress.mdb", {7})
        Using window As New frmBackupDB()
            ClosingDialogs(Sub() window.Show())
            For Each shown As Control In {window.SourceFileTextBox, window.DestFileTextBox, window.BrowseSourceButton, window.BrowseDestButton, window.BackupButton, window.CloseButton}
                Dim spot As Drawing.Point = shown.PointToScreen(New Drawing.Point(shown.Width \ 2, shown.Height \ 2))
                Dim front As Control = window
                Do While front.GetChildAtPoint(front.PointToClient(spot)) IsNot Nothing
                    front = front.GetChildAtPoint(front.PointToClient(spot))
                Loop
                Assert.Same(shown, front)
            Next
        End Using
    End Sub
End Class
