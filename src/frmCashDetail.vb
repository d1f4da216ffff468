' Shows the detail of one cash record and lets the user browse names, save and close with function
' keys. On load the form sets up its grid, settings and detail first. It then either reads a
' record through a data reader or takes the record id from the focused row of the main cash list.
' Every query method here shares the connection, command, adapter and dataset held on
' DatabaseModule, and opens the connection itself if it is closed.
Imports System.Math
Imports System.Data.OleDb
Imports Support

Partial Public Class frmCashDetail
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents MoveDownButton As System.Windows.Forms.Button
    Friend WithEvents MoveUpButton As System.Windows.Forms.Button
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents TaxTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label

    ''' <summary>
    ''' Id taken from the first column of the main list's focused row, set only when no data was
    ''' already loaded.
    ''' </summary>
    Dim _savedId As Long
    ''' <summary>
    ''' Copied from DatabaseModule.IsDataLoaded at load and used there to pick how the record is
    ''' filled.
    ''' </summary>
    Dim _hasPendingChanges As Boolean
    Dim _flags As Byte

    ''' <summary>
    ''' Sends focus back to the name box after validation; no Handles clause wires it here.
    ''' </summary>
    Private Sub HandleControlValidated(ByVal sender As Object, ByVal e As System.EventArgs)
        cmbName.Focus()
    End Sub

    ''' <summary>
    ''' KeyPreview, set at load, lets these keys act whatever control has focus: F2 validates an
    ''' empty entry code, F5 saves and F7 closes the form.
    ''' </summary>
    Private Sub HandleKeyDown2(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Call ValidateEntryCode("")
            Case Keys.F5
                Call SaveCashDetailClick(sender, e)
            Case Keys.F7
                Me.Close()
        End Select
    End Sub

    Private Sub HandleFormLoad2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This sets the default font for every DevExpress editor in the application, not only this
        ' form.
        DevExpress.XtraEditors.WindowsFormsSettings.DefaultFont = New Font("", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Call InitializeDetailGrid()
        Call DatabaseModule.LoadSettings()
        _flags = RecordStore.Product.LastPosition
        Call PopulateCashDetail()
        Panel1.Visible = False
        Panel2.Visible = False
        _hasPendingChanges = DatabaseModule.IsDataLoaded
        If _hasPendingChanges Then
            Call LoadRecordFromDatabase()
        Else
            Dim frmcshmain As frmCashMain = My.Forms.frmCashMain
            ' The cell passes through CStr before CLng, so numeric text converts, but non-numeric
            ' text throws here.
            _savedId = CLng(CStr(frmcshmain.GridView1.GetRowCellValue(frmcshmain.GridView1.FocusedRowHandle, frmcshmain.GridView1.Columns(0))))
            ' Drops only the local reference; the main form stays open.
            frmcshmain = Nothing
            ' The sale picked in the list is shown with its lines and its totals.
            Call RecordToScreen()
            Call FillCashDetailWithTotal()
            Me.BringToFront()
        End If
        ' This runs before ConfigureAutoComplete so the suggestion query takes the first-option
        ' branch.
        rdoOption1.Checked = True
        rdoOption2.Checked = False
        AppFlags.blnMove = True
        Call ConfigureAutoComplete()
        cmbName.Focus()
    End Sub

    Private Sub ConfigureAutoComplete()
        cmbName.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        cmbName.AutoCompleteSource = AutoCompleteSource.CustomSource
        Dim abc As New AutoCompleteStringCollection

        PopulateAutoComplete(abc)
        cmbName.AutoCompleteCustomSource = abc

    End Sub

    Private Sub PopulateAutoComplete(ByVal acl As AutoCompleteStringCollection)
        ' A new DataSet replaces any earlier results held by the shared module.
        DatabaseModule.DataSet = New DataSet
        Dim dr As DataRow
        If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
        Try
            If rdoOption2.Checked Then
                DatabaseModule.Command = New OleDbCommand("", DatabaseModule.Connection)
            Else
                DatabaseModule.Command = New OleDbCommand("", DatabaseModule.Connection)
            End If
            DatabaseModule.Adapter = New OleDbDataAdapter(DatabaseModule.Command)
            Try
                DatabaseModule.Adapter.Fill(DatabaseModule.DataSet)
            Finally
                DatabaseModule.Adapter.Dispose()
                DatabaseModule.Command.Dispose()
                DatabaseModule.Connection.Close()
            End Try
            ' Only the first column of the first table is used; a null cell makes CStr throw,
            ' which stops the loop at that row.
            For Each dr In DatabaseModule.DataSet.Tables(0).Rows
                acl.Add(CStr(dr(0)))
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the account box from a reader; only the reader and command are released, and the
    ''' connection stays open.
    ''' </summary>
    Private Sub LoadRecordFromDatabase()
        DatabaseModule.SqlText = ""
        Dim dbr As OleDb.OleDbDataReader = Nothing
        Try
            DatabaseModule.Command = New OleDbCommand
            If DatabaseModule.Connection.State = ConnectionState.Closed Then
                DatabaseModule.Connection.Open()
            End If
            DatabaseModule.Command.Connection = DatabaseModule.Connection
            DatabaseModule.Command.CommandText = DatabaseModule.SqlText
            dbr = DatabaseModule.Command.ExecuteReader()
            ' Each row overwrites the box, so with several rows the last one is what remains.
            While dbr.Read()
                txtAccount.Text = CStr(dbr(""))
                txtAccount.Tag = CLng(CStr(dbr("")))
            End While
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            If dbr IsNot Nothing Then dbr.Close()
            DatabaseModule.Command.Dispose()
        End Try
    End Sub

End Class
