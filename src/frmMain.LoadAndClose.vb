' Handles the main form's start-up and shutdown. On load it reads the located database path from
' an ini file, reads or seeds the start-up state under a machine-wide registry key, opens the
' shared connection in DatabaseModule and loads settings only when the stored database file
' exists. On closing it either closes at once when AppFlags.CloseCheck is set or asks first,
' logging out and closing the connection. The registry state is held in _companyName,
' _isInitialized and _themeIndex, which SaveLicenseState writes back.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports Support

Partial Public Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Declared WithEvents so that Handles clauses can bind to these ribbon labels, the buttons and
    ''' the background worker.
    ''' </summary>
    Friend WithEvents DeveloperLabel As DevComponents.DotNetBar.LabelItem
    Friend WithEvents HtmlLabel As DevComponents.DotNetBar.LabelItem
    Friend WithEvents EmailLabel As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LineIdLabel As DevComponents.DotNetBar.LabelItem
    Friend WithEvents DbLabel As DevComponents.DotNetBar.LabelItem
    Friend WithEvents MainRibbon3 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents CompanySetupItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SetupPrintItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LocateDbItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BackupItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CompactItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Worker As System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' At start the located database path is read from Dbsource.ini, the licence state and the
    ''' style from the registry, the print margins from the settings, and the connection is built
    ''' on the database path the program keeps; its settings are read only when that file is there.
    ''' </summary>
    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReadLocatedDatabase()
        ' Runs after ReadLocatedDatabase because on a first run it seeds the registry with
        ' DatabaseModule.LabelText, which the connection below also uses.
        Dim hasDatabase As Boolean = LoadLicenseState()
        AppFlags.LoadMargins()
        ApplyStyleSettings()
        DatabaseModule.Connection = DatabaseModule.OpenConnection(DatabaseModule.LabelText)
        If hasDatabase Then DatabaseModule.LoadSettings()
    End Sub

#Region "Private Methods"
    ''' <summary>
    ''' The database that Setup's Locate DB kept in Dbsource.ini beside the program, read as that
    ''' window reads it; without the file the kept path stays as it is.
    ''' </summary>
    Private Sub ReadLocatedDatabase()
        Dim iniPath As String = StringDateHelpers.NormalizeText(Application.StartupPath) & "\Dbsource.ini"
        If Dir(iniPath, FileAttribute.Normal) = "" Then Exit Sub
        Dim located As New IniFile
        located.Load(iniPath, False)
        DatabaseModule.LabelText = located.GetSection("Database").GetKey("Source").Value
    End Sub

    ''' <summary>
    ''' Returns True only when the database path stored in the registry names a file that Dir finds,
    ''' and copies that path into _companyName. A missing key is first created with defaults, so on
    ''' a first run the ini path just read decides the result. Once the key exists, the stored value
    ''' decides it instead.
    ''' </summary>
    Private Function LoadLicenseState() As Boolean
        Dim reg As Microsoft.Win32.RegistryKey
        Dim sNewPath As String
        Dim sConVal As String
        Dim bResponse As Boolean

        reg = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\BelriRia", True)
        bResponse = reg Is Nothing
        If bResponse Then
            reg = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\BelriRia")
            reg.SetValue("LastUsername", DatabaseModule.LabelText & "")
            reg.SetValue("StartControl", "False")
            reg.SetValue("StartMenuType", 0)
            _isInitialized = False
            _themeIndex = CByte(0)
            sNewPath = CStr(reg.GetValue("LastUsername", 0))
            bResponse = Dir(sNewPath) <> ""
            If bResponse Then
                _companyName = CStr(reg.GetValue("LastUsername", 0))
                Return True
            Else
                Return False
            End If
        Else
            ' StartControl was seeded as the text "False", which CBool parses. A missing value
            ' falls back to 0, which also gives False.
            _isInitialized = CBool(reg.GetValue("StartControl", 0))
            _themeIndex = CByte(reg.GetValue("StartMenuType", 0))
            sConVal = CStr(reg.GetValue("LastUsername", 0))
            bResponse = Dir(sConVal) <> ""
            If bResponse Then
                _companyName = CStr(reg.GetValue("LastUsername", 0))
                Return True
            Else
                Return False
            End If
        End If

    End Function
    '
    Private Sub SaveLicenseState()
        Dim reg As Microsoft.Win32.RegistryKey

        ' Creates the key if it is absent, then writes the three fields under the same value names
        ' that LoadLicenseState reads.
        reg = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\BelriRia", True)
        If reg Is Nothing Then reg = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\BelriRia")
        reg.SetValue("LastUsername", _companyName)
        reg.SetValue("StartControl", _isInitialized)
        reg.SetValue("StartMenuType", _themeIndex)
        reg.Close()

    End Sub
#End Region

    ''' <summary>
    ''' Runs only when closing was not cancelled. LogoutCheck, SaveWindowSettings and
    ''' ErrLog.ClearLog may already have run in OnFormClosing and run again here.
    ''' </summary>
    Private Sub OnFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Unload(ReportContext.ActiveDocument.currentUser)
        LogoutCheck(Me)
        SaveWindowSettings(Me)
        ErrLog.ClearLog()
    End Sub

    Private Sub OnFormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim answer As Byte
        ' With CloseCheck set the form closes without asking, and the window settings are then
        ' saved only by OnFormClosed.
        If AppFlags.CloseCheck = True Then
            LogoutCheck(Me)
            If DatabaseModule.Connection.State = ConnectionState.Open Then DatabaseModule.Connection.Close()
            ErrLog.ClearLog()
        Else
            ' The DialogResult returned here is narrowed into a Byte. Yes is 6, so the comparison
            ' below still matches.
            answer = MessageBox.Show(LocRM.GetString("tcAppQuit"), LocRM.GetString("tcConfirmation"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            If answer = DialogResult.Yes Then
                LogoutCheck(Me)
                If DatabaseModule.Connection.State = ConnectionState.Open Then DatabaseModule.Connection.Close()
                SaveWindowSettings(Me)
                ErrLog.ClearLog()
            Else
                ' Cancelling keeps the form open, so FormClosed does not run and the connection is
                ' left as it was.
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Contains compares by reference against Application.OpenForms. A form that has already
    ''' closed, or another instance of the same class, gives False.
    ''' </summary>
    Public Function IsFormOpen(ByVal frm As Form) As Boolean
        If Application.OpenForms.OfType(Of Form)().Contains(frm) Then
            Return True
        Else
            Return False
        End If
    End Function

End Class
