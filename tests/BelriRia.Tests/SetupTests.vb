Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports Support

''' <summary>
''' The Setup tab's windows: locating the database (Dbsource.ini in the program's folder, then the
''' sign-in), backing it up, compacting it through the JRO stand-in, the print margins, and the
''' company setup's rules that run with the hidden texts empty. Each test works in a temp folder of
''' its own; the settings files that the windows keep beside the program are removed after it.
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
    Private ReadOnly _savedMargins As String() = {SettingsStore.ReadValue("Margin", "Top5Layer2", Nothing), SettingsStore.ReadValue("Margin", "Top6Layer2", Nothing)}

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing the backup and compact windows brings back the start window inside the main window.
        With Global.BelriRia.My.MyProject.Forms
            .frmStartControl = Nothing
            .frmMain = Nothing
            .frmLogin = Nothing
            .frmInvoiceDetail = Nothing
        End With
        DatabaseModule.Connection?.Close()
        DatabaseModule.LabelText = _label
        AppFlags.Top5Layer1 = _margins(0) : AppFlags.Top5Layer2 = _margins(1) : AppFlags.Top6Layer1 = _margins(2) : AppFlags.Top6Layer2 = _margins(3)
        Using margin As RegistryKey = Registry.CurrentUser.OpenSubKey(MarginKey, True)
            For i As Integer = 0 To 1
                If margin Is Nothing Then Exit For
                Dim key As String = {"Top5Layer2", "Top6Layer2"}(i)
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

    Private Shared Sub Raise(ByVal box As Control, ByVal handler As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, New Object() {e})
    End Sub

    ''' <summary>
    ''' Runs the action while a timer closes each modal window it shows (message boxes, the sign-in,
    ''' the progress window), as the user's OK would; gives their titles in order.
    ''' </summary>
    Private Shared Function ClosingDialogs(ByVal action As Action) As List(Of String)
        Dim titles As New List(Of String)
        Using closer As New Timer With {.Interval = 200}
            AddHandler closer.Tick, Sub()
                                        For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                            titles.Add(box.Text)
                                            box.Close()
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

    <Fact>
    Public Sub BackupCopiesTheDatabaseOverAnEarlierCopy()
        Dim source As String = NewFile("Billxpress.mdb", Enumerable.Range(0, 3000).Select(Function(i) CByte(i Mod 251)).ToArray())
        Dim target As String = NewFile("Backup.mdb", {1, 2, 3})
        WriteSettings(_bak, source)
        DatabaseModule.LabelText = ""
        Dim window As New frmBackupDB()
        Dim titles As List(Of String) = ClosingDialogs(Sub()
                                                           window.Show()
                                                           Assert.Equal(source, window.SourceFileTextBox.Text)
                                                           ' The path that the folder dialog builds.
                                                           window.DestFileTextBox.Text = target
                                                           window.BackupButton.PerformClick()
                                                       End Sub)

        Assert.Equal({"Backup"}, titles)
        Assert.Equal(File.ReadAllBytes(source), File.ReadAllBytes(target))
        Assert.True(window.IsDisposed)
    End Sub

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub BackupWithoutASourceOrATargetAsksForItAndCopiesNothing(ByVal noSource As Boolean)
        WriteSettings(_bak, NewFile("Billxpress.mdb", {7}))
        DatabaseModule.LabelText = ""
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

    <Fact>
    Public Sub CompactWritesTheDatabaseBackSmallerWithItsRows()
        Dim db As String = NewFile("Billing.mdb")
        DatabaseModule.OpenConnection(db)
        Dim data As New clsDataBase()
        data.DoSQL("CREATE TABLE Item (Name TEXT)")
        data.DoSQL("WITH RECURSIVE n(i) AS (SELECT 1 UNION ALL SELECT i + 1 FROM n WHERE i < 2000) INSERT INTO Item SELECT printf('%0500d', i) FROM n")
        data.DoSQL("DELETE FROM Item WHERE rowid > 1")
        Dim before As Long = New FileInfo(db).Length
        Dim window As New frmCompactDB()
        ' The progress window and the done message are closed as the user would.
        ClosingDialogs(Sub()
                           window.Show()
                           ' The path as the file dialog gives it on the program's own system.
                           window.SourceFileTextBox.Text = db.Replace("/", "\")
                           window.CompactButton.PerformClick()
                       End Sub)

        Assert.True(New FileInfo(db).Length < before)
        Assert.Equal(1L, data.RecordCount("SELECT * FROM Item"))
        Assert.Equal({db}, Directory.GetFiles(_dir))
        Assert.True(window.IsDisposed)
    End Sub

    <Fact>
    Public Sub CompactWithNoDatabaseChosenAsksForOne()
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

    ''' <summary>
    ''' The company setup window after its Load; the setup's own query is hidden text, so Load
    ''' reports its error in a message that the closer answers.
    ''' </summary>
    Private Function ShownCompanySetup() As frmCompanySetup
        DatabaseModule.OpenConnection(NewFile("Company.mdb"))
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
End Class
