' Compacts a Jet database file that the user picks. On load, the database path comes from
' DatabaseModule.LabelText, or from config.ini in the startup folder when that is empty, and it is
' shown in the text box. The shared connection is then closed. The Compact button works out the
' file's directory, ending in a separator, into _sDataBase before it calls CompactDB, which builds
' its temporary file path from that directory. When the form closes, the start form is focused
' again or shown inside the main MDI window.
Imports Support

Public Class frmCompactDB

    ''' <summary>
    ''' Holds the full path of config.ini, set on load, not a database path.
    ''' </summary>
    Dim _SourceDataBase As String
    Dim ini As IniFile = New IniFile
    ''' <summary>
    ''' Directory of the selected database with a trailing separator, which CompactDB puts in front
    ''' of the temporary file name.
    ''' </summary>
    Dim _sDataBase As String
    ' The config file's section and key that hold the database path.
    Private Const cSectionPathFile As String = "Database"
    Private Const cLabelSourceDirectory As String = "Source"

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub FormClosedHook(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' An open start form is only focused and docked; otherwise it is made an MDI child of the
        ' main form and shown.
        If Application.OpenForms.OfType(Of frmStartControl).Any Then
            With My.Forms.frmStartControl
                .Focus()
                .Dock = DockStyle.Fill
            End With
        Else
            With My.Forms.frmStartControl
                .MdiParent = My.Forms.frmMain
                .Dock = DockStyle.Fill
                .Show()
            End With
        End If
        Me.Dispose()
        frmMain.SwitchMainCommandTopMenu(Me)
    End Sub

    ''' <summary>
    ''' KeyPreview lets Escape reach the form while a child control has focus.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim kcode As Keys = e.KeyCode
        Select Case kcode
            Case Keys.Escape
                ' Escape takes the same path as the Close button, so FormClosedHook still restores
                ' the start form.
                Me.btnClose_Click(sender, e)
        End Select
    End Sub

    Private Sub frmCompactDB_Load() Handles MyBase.Load
        lblTitle.Font = New Font("Verdana", 14.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.SourceFileTextBox.Text = ""
        _SourceDataBase = StringDateHelpers.NormalizeText(Application.StartupPath) & "\config.ini"

        Try
            ' Dir returns an empty string when config.ini is missing, so the text box stays empty
            ' and the user must browse.
            If Dir(_SourceDataBase, FileAttribute.Normal) <> "" Then
                ini.Load(_SourceDataBase, False)
                ' A path already held in DatabaseModule.LabelText wins; the config file's Source
                ' key is read only when it is empty.
                If DatabaseModule.LabelText = "" Then
                    DatabaseModule.LabelText = ini.GetSection(cSectionPathFile).GetKey(cLabelSourceDirectory).Value
                    Me.SourceFileTextBox.Text = DatabaseModule.LabelText
                End If
                Me.SourceFileTextBox.Text = DatabaseModule.LabelText

                If Not IO.File.Exists(DatabaseModule.LabelText) Then
                    MessageBox.Show(PubTranslate.Translate(41547), PubTranslate.Translate(41625), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If

        Catch Exp As Exception
            MessageBox.Show(Exp.Message, PubTranslate.Translate(41625), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End Try

        ' Closes the shared connection before compaction renames and rewrites the database file.
        If DatabaseModule.Connection.State = ConnectionState.Open Then DatabaseModule.Connection.Close()

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Close() ' close this form
    End Sub

    Private Sub btnCompact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompactButton.Click
        Dim sParts() As String
        Dim i As Integer
        If Me.SourceFileTextBox.Text = "" Then
            MessageBox.Show(PubTranslate.Translate(41422), PubTranslate.Translate(41313), MessageBoxButtons.OK, MessageBoxIcon.Information)
            BrowseSourceButton.Focus()
        Else
            ' When CanOpenFile returns True, a warning is shown and nothing is compacted; browsing
            ' applies the same check.
            If StringDateHelpers.CanOpenFile(Me.SourceFileTextBox.Text) Then
                MessageBox.Show(PubTranslate.Translate(41925), PubTranslate.Translate(41834), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                ' Take the directory of the selected database (split and joined on the system's
                ' separator, as the program holds its database path)
                sParts = Split(Me.SourceFileTextBox.Text, IO.Path.DirectorySeparatorChar, -1, CompareMethod.Binary)
                _sDataBase = ""
                ' For "C:\Data\Shop.mdb" the parts are "C:", "Data" and "Shop.mdb"; the loop stops
                ' before the last part, giving "C:\Data".
                For i = 0 To UBound(sParts) - 1
                    If i = 0 Then
                        _sDataBase = sParts(0)
                    Else
                        _sDataBase = _sDataBase & IO.Path.DirectorySeparatorChar & sParts(i)
                    End If
                Next
                ' The temporary file name is appended directly, so the directory must end in a
                ' separator. The example above becomes "C:\Data\".
                If Strings.Right(_sDataBase, 1) <> IO.Path.DirectorySeparatorChar Then _sDataBase = _sDataBase & IO.Path.DirectorySeparatorChar
                CompactDB()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Does nothing unless the text box names an existing file; _sDataBase must already be that
    ''' file's directory, because the temporary path is built from it.
    ''' </summary>
    Public Sub CompactDB()
        Dim objJetEng As JRO.JetEngine
        If Me.SourceFileTextBox.Text <> "" AndAlso IO.File.Exists(Me.SourceFileTextBox.Text) Then
            Try
                ' Delete the temporary database left from an earlier run
                If IO.File.Exists(_sDataBase & "~$CompactTemp.mdb") Then My.Computer.FileSystem.DeleteFile(_sDataBase & "~$CompactTemp.mdb")
                ' Rename the source database to the temporary name
                My.Computer.FileSystem.RenameFile(Me.SourceFileTextBox.Text, "~$CompactTemp.mdb")
                ' Create the object for compacting the database
                objJetEng = New JRO.JetEngine()
                ' Compact the temporary database back to the source name
                objJetEng.CompactDatabase("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _sDataBase & "~$CompactTemp.mdb", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Me.SourceFileTextBox.Text & "")
                ' Delete the temporary database
                My.Computer.FileSystem.DeleteFile(_sDataBase & "~$CompactTemp.mdb")
                ' Pending window messages are handled before the modal progress form opens; the
                ' success message appears only after that form closes.
                Application.DoEvents()
                My.Forms.frmProgressUpdate.ShowDialog()
                MessageBox.Show(PubTranslate.Translate(41722), PubTranslate.Translate(41313), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close() ' close this form

            Catch Exp As Exception
                ' Any failure shows its message and leaves this form open.
                MessageBox.Show(Exp.Message, PubTranslate.Translate(41625), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ' Browse for the source database
    Private Sub btnBrowseSource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseSourceButton.Click
        Dim FDataBase As IO.FileInfo
        Dim dlg As OpenFileDialog = New OpenFileDialog
        dlg.InitialDirectory = StringDateHelpers.NormalizeText(Application.StartupPath)
        dlg.FileName = ""
        dlg.Title = PubTranslate.Translate(41800)
        Dim diolog As DialogResult = dlg.ShowDialog
        ' Cancel leaves the text box and _sDataBase unchanged.
        If diolog = DialogResult.Cancel Then
        Else
            If StringDateHelpers.CanOpenFile(dlg.FileName) Then
                MessageBox.Show(PubTranslate.Translate(41925), PubTranslate.Translate(41834), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                ' Set the source database and its directory
                SourceFileTextBox.Text = dlg.FileName
                FDataBase = New IO.FileInfo(dlg.FileName)
                ' Here the directory comes from FileInfo rather than from splitting, and a
                ' backslash is appended, so "C:\Data" becomes "C:\Data\".
                _sDataBase = FDataBase.Directory.FullName
                If Strings.Right(_sDataBase, 1) <> "\" Then _sDataBase = _sDataBase & "\"
            End If
        End If
    End Sub

End Class
