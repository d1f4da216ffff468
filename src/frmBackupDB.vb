Imports System.IO
Imports Support

Public Class frmBackupDB
    Private sFileDest As String
    Dim mFile As New IniFile
    ' The settings file's section and key that hold the database path.
    Private Const MC_DBConnection As String = "Database"
    Private Const MC_DatabaseFileName As String = "Source"
    ' The messages of a failed backup and the title of the source file dialog.
    Private Const lg_WrongBackupDirectory As String = "Wrong backup directory."
    Private Const lg_NotBackedup As String = "The database was not backed up."
    Private Const lg_BackupError As String = " - Backup error"
    Private Const lg_ChooseDB As String = "Choose the database file"
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' This handler is wired to the destination browse button. The target path is the folder, then
    ''' the source file name, then a time stamp, then a separator and the file name again (a folder
    ''' per backup, which Backup makes, holding the file under its own name). The path parts are split
    ''' and joined on the system's separator, as the program holds its database path. The time
    ''' parts are not zero-padded, so 9:07:02 gives "972".
    ''' </summary>
    Private Sub btnBrowseDest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseDestButton.Click
        Dim BrowseFF As New FolderBrowserDialog
        BrowseFF.ShowDialog
        Dim sdest As String, dest As String, FNm As String
        Dim h As Date, i As Date, j As Date, k As Date, l As Date, m As Date
        ' A cancelled dialog leaves SelectedPath empty, which compares equal to Nothing here.
        If Not (BrowseFF.SelectedPath = Nothing) Then
            sdest = CReplaceText(SourceFileTextBox.Text)
            dest = BrowseFF.SelectedPath
            ' Adds a trailing separator so the file name joins on as a path.
            If Strings.Right(dest, 1) <> Path.DirectorySeparatorChar Then dest = dest & Path.DirectorySeparatorChar
            Dim mFName() = Split(sdest, Path.DirectorySeparatorChar)
            Dim mNFile(13) As String
            mNFile(0) = dest
            mNFile(1) = mFName(mFName.Length - 1)
            mNFile(2) = "_"
            m = m.Now
            mNFile(3) = CStr(m.Year)
            mNFile(4) = "_"
            l = l.Now
            mNFile(5) = CStr(l.Month)
            mNFile(6) = "_"
            k = k.Now
            mNFile(7) = CStr(k.Day)
            mNFile(8) = "_"
            j = j.Now
            mNFile(9) = CStr(j.Hour)
            i = i.Now
            mNFile(10) = CStr(i.Minute)
            h = h.Now
            mNFile(11) = CStr(h.Second)
            mNFile(12) = Path.DirectorySeparatorChar
            mNFile(13) = mFName(mFName.Length - 1)
            FNm = String.Concat(mNFile)
            DestFileTextBox.Text = FNm
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Brings back frmStartControl, showing it inside frmMain if it is not already open.
    ''' </summary>
    Private Sub frmBackupDB_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If My.Application.OpenForms.OfType(Of frmStartControl)().Any Then
            With frmStartControl
                .Focus()
                .Dock = DockStyle.Fill
            End With
        Else
            With frmStartControl
                .MdiParent = frmMain
                .Dock = DockStyle.Fill
                .Show()
            End With
        End If
        Me.Dispose()
    End Sub

    Private Sub frmBackupDB_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim i As Keys = e.KeyCode
        ' F2 closes the form; KeyPreview lets the form see the key first.
        If i = Keys.F2 Then
            btnClose_Click(sender, e)
        End If
    End Sub

    Private Sub frmBackupDB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        CloseButton.Font = (New Font("Arabic Transparent", 12.0!, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)))
        SourceFileTextBox.Text = ""
        ' The settings file path is the normalized application folder path with ".bak" appended.
        sFileDest = StringDateHelpers.NormalizeText(My.Application.Info.DirectoryPath) & ".bak"
        Try
            ' The program's own database (read from Dbsource.ini at start, or saved by Locate DB) is
            ' the one to back up: while it is held, a missing settings file starts empty, so the
            ' branch below shows that path instead of putting a default in its place.
            If Dir(sFileDest, FileAttribute.Normal) = "" AndAlso File.Exists(DatabaseModule.LabelText) Then File.Create(sFileDest).Close()
            If Dir(sFileDest, FileAttribute.Normal) <> "" Then
                mFile.Load(sFileDest, False)
                ' A database path already held in LabelText takes priority over the settings file;
                ' an empty file holds none.
                If DatabaseModule.LabelText = "" AndAlso mFile.GetSection(MC_DBConnection) IsNot Nothing Then
                    DatabaseModule.LabelText = mFile.GetSection(MC_DBConnection).GetKey(MC_DatabaseFileName).Value
                    SourceFileTextBox.Text = DatabaseModule.LabelText
                End If
                SourceFileTextBox.Text = DatabaseModule.LabelText
                If Not File.Exists(DatabaseModule.LabelText) Then
                    MessageBox.Show("The database file was not found.", "Database backup", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Else
                ' The empty settings file is created before the database check. If that check
                ' fails, the file stays empty and the next load reads it instead.
                File.Create(sFileDest).Close()
                DatabaseModule.LabelText = StringDateHelpers.NormalizeText(My.Application.Info.DirectoryPath) & "\Database"
                If Not File.Exists(DatabaseModule.LabelText & "\Database.mdb") Then
                    MessageBox.Show("The database file was not found.", "Database backup", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                mFile.AddSection(MC_DBConnection).AddKey(MC_DatabaseFileName).Value = DatabaseModule.LabelText & "\Database.mdb"
                mFile.Save(sFileDest)
                DatabaseModule.LabelText = DatabaseModule.LabelText & "\Database.mdb"
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Database backup", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End Try
        ' This line is reached only when no Exit Sub ran above, so an early exit leaves the
        ' connection open.
        If DatabaseModule.Connection.State = ConnectionState.Open Then DatabaseModule.Connection.Close()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        ' The result ends ShowDialog as a close does; Mono gives the main window back its clicks
        ' only then, not when a shown dialog is just disposed.
        Me.DialogResult = DialogResult.Cancel : Me.Dispose()
        GC.SuppressFinalize(Me)
    End Sub

    Private Sub btnBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackupButton.Click
        If SourceFileTextBox.Text = "" Then
            MessageBox.Show("Please choose the database file to back up.", "Backup", MessageBoxButtons.OK, MessageBoxIcon.Information)
            BrowseSourceButton.Focus()
        ElseIf DestFileTextBox.Text = "" Then
            MessageBox.Show("Please choose the backup folder.", "Backup", MessageBoxButtons.OK, MessageBoxIcon.Information)
            BrowseDestButton.Focus()
        Else
            Backup()
        End If
    End Sub

    ''' <summary>
    ''' Copies the source one byte at a time while a progress window is shown. Any exception closes
    ''' both the progress window and this form.
    ''' </summary>
    Public Sub Backup()
        Dim f As New frmProcessBackup
        Try
            f.Show()
            f.Refresh()
            Dim fi As New System.IO.FileInfo(SourceFileTextBox.Text)
            Dim fs As System.IO.FileStream = fi.OpenRead()
            Dim dest As System.IO.FileStream
            ' An existing file at the target path is deleted before it is created again.
            If File.Exists(DestFileTextBox.Text) Then
                Try
                    IO.File.Delete(DestFileTextBox.Text)
                Catch ex As Exception
                    MessageBox.Show(lg_WrongBackupDirectory, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End Try
            End If
            ' The stamped folder that Browse names is made first.
            Directory.CreateDirectory(Path.GetDirectoryName(DestFileTextBox.Text))
            dest = System.IO.File.Create(DestFileTextBox.Text)
            ' The loop stops once the copy is as long as the source. An empty source gives an
            ' empty backup file, and the progress division never runs.
            Do Until (dest.Length = fs.Length)
                dest.WriteByte(CByte(fs.ReadByte()))
                ' Gives a percentage from 0 to 100; for example, 512 of 2048 bytes read gives 25.
                f.BarCopyProgress.Value = CInt(fs.Position / fs.Length * 100)
                f.BarCopyProgress.Refresh()
            Loop
            dest.Close()
            fs.Close()
            fi = Nothing
            f.Close()
            MessageBox.Show("The backup was completed successfully.", "Backup", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Catch ex As Exception
            f.Close()
            MessageBox.Show(lg_NotBackedup, My.Application.Info.Title & lg_BackupError, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End Try
    End Sub

    Private Sub btnBrowseSource_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseSourceButton.Click
        Dim OpenFile As New OpenFileDialog
        OpenFile.InitialDirectory = StringDateHelpers.NormalizeText(My.Application.Info.DirectoryPath)
        OpenFile.FileName = ""
        OpenFile.Title = lg_ChooseDB
        Dim dr As DialogResult = OpenFile.ShowDialog
        If dr = Windows.Forms.DialogResult.Cancel Then Exit Sub
        SourceFileTextBox.Text = OpenFile.FileName
    End Sub
End Class
