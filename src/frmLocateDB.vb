' Lets the user choose the Billxpress.mdb Access database and stores its path in Dbsource.ini in
' the program's folder, under section Database, key Source. On load, the form copies that key into
' DatabaseModule.LabelText if LabelText is still empty. If the ini file is missing, it creates one
' that points to the Database subfolder. Browse accepts only a file whose name ends in
' Billxpress.mdb, and then enables Save. Save writes the chosen path, copies it into
' DatabaseModule.LabelText and opens the login dialog. F10 acts as Save and F12 as Close.
Imports Support

Public Class frmLocateDB

    Dim sServer As String
    Dim strPath As String ' configuration file path
    ''' <summary>
    ''' Load and Save share this one instance, and each of them loads the ini file into it before
    ''' writing.
    ''' </summary>
    Dim iniFile As New IniFile
    Dim fntLbl As Font ' the labels' font
    ReadOnly LocalPath As String = Application.StartupPath ' the program's folder, which holds Dbsource.ini

    Private Sub frmLocateDB_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Hide()
        GC.SuppressFinalize(Me)
    End Sub

    Private Sub txtMDBLocation_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles MdbLocationBox.KeyPress
        ' Every key press is swallowed, so the path box can only be filled by Browse or by Load,
        ' never by typing.
        e.Handled = True
    End Sub

    Private Sub btnBrowse_Click(sender As System.Object, e As System.EventArgs) Handles BrowseButton.Click
        'To locate a database
        'If MDB is located at other than the default location
        Dim fd As New OpenFileDialog
        Dim s() As String

        With fd
            .FileName = DatabaseModule.LabelText
            .Filter = ""
            .Title = "Locate .MDB"
        End With
        If fd.ShowDialog = DialogResult.Cancel Then Exit Sub

        s = Split(fd.FileName, "\")
        ' Only the last 14 characters of the last path segment are compared. Both
        ' "C:\Data\Billxpress.mdb" and "C:\Data\OldBillxpress.mdb" pass.
        If Strings.Right(s(UBound(s)), 14) <> "Billxpress.mdb" Then
            MessageBox.Show("Database name is supposed to be Billxpress.mdb. Change the database name back to Billxpress.mdb and try again", "Billxpress", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MdbLocationBox.Text = fd.FileName
            SaveButton.Enabled = True
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        ' If the start form is already open it is only refocused. Otherwise it is attached to
        ' frmMain as an MDI child and shown before this form closes.
        If Application.OpenForms.OfType(Of frmStartControl)().Any() Then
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
        Me.Close()
    End Sub

    Private Sub frmLocateDB_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F10 : btnSave_Click(sender, e)
            Case Keys.F12 : btnClose_Click(sender, e)
        End Select
    End Sub

    Private Sub frmLocateDB_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        fntLbl = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PathLabel.Text = "Label2"
        CountLabel.Text = "Select the Billxpress.mdb database file and click Save."
        TitleLabel.Text = "Database provider: Microsoft Access (.mdb)"

        strPath = StringDateHelpers.NormalizeText(LocalPath) & "\Dbsource.ini"
        Try
            ' Dir returns an empty string when the file is missing, which sends control to the
            ' branch that creates the file.
            If Dir(strPath, FileAttribute.Normal) <> "" Then
                iniFile.Load(strPath, False)
                ' A path already set in this session, for example by an earlier Save, takes
                ' priority over the ini value.
                If DatabaseModule.LabelText = "" Then
                    DatabaseModule.LabelText = iniFile.GetSection("Database").GetKey("Source").Value
                    MdbLocationBox.Text = DatabaseModule.LabelText
                End If
                MdbLocationBox.Text = DatabaseModule.LabelText
                ' A stored path that names no existing file only raises a warning. The box still
                ' shows that path, so the user can browse for a new one.
                If System.IO.File.Exists(DatabaseModule.LabelText) = False Then
                    MessageBox.Show("Product's configuration file Dbsource.ini was not found." & vbCrLf & vbCrLf & "Invalid database path. Release your product license and try again", "Billxpress", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            Else
                ' With no ini file, the default becomes LocalPath\Database\Billxpress.mdb. The ini
                ' file is written only if that file exists; otherwise the new ini file stays
                ' empty.
                System.IO.File.Create(strPath).Close()
                DatabaseModule.LabelText = StringDateHelpers.NormalizeText(LocalPath) & "\Database"
                If System.IO.File.Exists(DatabaseModule.LabelText & "\Billxpress.mdb") = False Then
                    MessageBox.Show("Product's configuration file Dbsource.ini was not found." & vbCrLf & vbCrLf & "Invalid database path. Release your product license and try again", "Billxpress", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                iniFile.AddSection("Database").AddKey("Source").Value = DatabaseModule.LabelText & "\Billxpress.mdb"
                iniFile.Save(strPath)
                ' The file name is appended only after saving, so from here on LabelText holds the
                ' full file path, as it does in the ini branch.
                DatabaseModule.LabelText = DatabaseModule.LabelText & "\Billxpress.mdb"
            End If
        Catch ex As Exception
            ' After the message is shown, End stops the whole application, not just this form.
            MessageBox.Show(ex.Message, "Billxpress", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            End
        End Try
    End Sub

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles SaveButton.Click
        strPath = StringDateHelpers.NormalizeText(LocalPath) & "\Dbsource.ini"
        Try
            If Dir(strPath, FileAttribute.Normal) <> "" Then
                iniFile.Load(strPath, False)
                ' The Source key is overwritten in the existing file. The Else branch covers the
                ' first save, when no ini file exists yet.
                iniFile.WriteString("Database", "Source", MdbLocationBox.Text)
                iniFile.Save(strPath)
            Else
                System.IO.File.Create(strPath).Close()
                iniFile.AddSection("Database").AddKey("Source").Value = MdbLocationBox.Text
                iniFile.Save(strPath)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Billxpress", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            End
        End Try
        ' LabelText is set only after the ini write succeeds. The login form therefore sees the
        ' new path, and ShowDialog blocks until the login closes.
        DatabaseModule.LabelText = MdbLocationBox.Text
        frmLogin.ShowDialog()
        Application.DoEvents()
        Me.Close()
    End Sub


End Class
