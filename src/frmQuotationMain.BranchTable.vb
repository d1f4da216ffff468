' Loads quotation header rows from QOTHD into a grid table and opens the detail form to view or
' start a quotation. BuildQuotationTable writes its query into the shared DatabaseModule.SqlText
' and runs it through the shared connection, command and reader. After loading, it clears the
' search box and resets the grid's buttons. StartNewQuotation sets shared flags and the next
' quotation number before ShowQuotationDetail displays the single detail form, so those values are
' already set when the form appears.
Imports System.Data.SqlClient
Imports Support

Partial Public Class frmQuotationMain
    Inherits Form

    ''' <summary>
    ''' A new table is built on each call, kept in _quotationTable and also returned. Its columns
    ''' follow the SELECT list in order because rows are added by position.
    ''' </summary>
    Private Function BuildQuotationTable(Optional AllBranch As Boolean = False, Optional pBranchID As Long = 0) As DataTable
        DatabaseModule.SqlText = "Select ID,HNMBR,HRECN,HCANO,HTotalAfterDis,HTAXV,HTotalNet,HOPDT From QOTHD"
        Dim recordCount As Long
        Dim searchPattern As String = Nothing

        If AllBranch Then
            ' Only this path uses the search text, as a substring match on HNMBR, HRECN and HCANO.
            ' For example, typing 12 gives the pattern %12%, which is bound below as @Search.
            If pBranchID = gBranchIDAll Then
                searchPattern = "%" & Trim(txtSearch.Text) & "%"
                DatabaseModule.SqlText = DatabaseModule.SqlText & " Where (HNMBR Like @Search Or HRECN Like @Search Or HCANO Like @Search) And HBRAC=" & RecordStore.Defaults.BranchID & " AND HBRAC<> -1"
            Else
                DatabaseModule.SqlText = DatabaseModule.SqlText & " Where HBRAC=" & RecordStore.Defaults.BranchID & " Or HBRAC=" & pBranchID & " AND HBRAC<> -1"
            End If
        Else
            DatabaseModule.SqlText = DatabaseModule.SqlText & " Where HBRAC=" & RecordStore.Defaults.BranchID & " AND HBRAC<> -1"
        End If

        _quotationTable = New DataTable
        '--- Add Col Grid
        _quotationTable.Columns.Add("ID", GetType(Integer))
        _quotationTable.Columns.Add("HNMBR", GetType(String))
        _quotationTable.Columns.Add("HRECN", GetType(String))
        _quotationTable.Columns.Add("HCANO", GetType(String))
        _quotationTable.Columns.Add("HTotalAfterDis", GetType(Double))
        _quotationTable.Columns.Add("HTAXV", GetType(Double))
        _quotationTable.Columns.Add("HTotalNet", GetType(Double))
        _quotationTable.Columns.Add("HOPDT", GetType(Date))

        ' The shared connection is opened only when it is closed, and it is left open afterwards.
        If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
        DatabaseModule.Command = New OleDb.OleDbCommand(DatabaseModule.SqlText, DatabaseModule.Connection)
        If searchPattern IsNot Nothing Then
            DatabaseModule.Command.Parameters.AddWithValue("@Search", searchPattern)
        End If
        DatabaseModule.Reader = DatabaseModule.Command.ExecuteReader()
        Try
        recordCount = 0
        While DatabaseModule.Reader.Read()
            If DatabaseModule.Reader.HasRows Then
                _quotationTable.Rows.Add(New Object() {DatabaseModule.Reader("ID"), DatabaseModule.Reader("HNMBR"), DatabaseModule.Reader("HRECN"), DatabaseModule.Reader("HCANO"), DatabaseModule.Reader("HTotalAfterDis"), DatabaseModule.Reader("HTAXV"), DatabaseModule.Reader("HTotalNet"), DatabaseModule.Reader("HOPDT")})
            End If
            ' recordCount counts every row read and feeds the label text below.
            recordCount += 1
        End While
        Finally
        DatabaseModule.Reader.Close()
        DatabaseModule.Command.Dispose()
        End Try

        txtSearch.Text = ""
        txtSearch.Focus()
        lblRecordCount.Text = "Records: (" & recordCount & ")"
        ' Places the Show All button 6 pixels to the right of the label, whose width changes with
        ' the count.
        btnShowAll.Left = lblRecordCount.Left + lblRecordCount.Width + 6

        gvQuotations.OptionsBehavior.Editable = False
        btnEdit.Enabled = False
        btnEdit.Enabled = False
        btnDelete.Enabled = False

        Return _quotationTable
    End Function

    Private Sub HandleFormClosed(sender As Object, e As EventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub HandleEmptyClick(sender As Object, e As EventArgs)

    End Sub

    Private Sub ShowQuotationDetail()
        ' Reuses the default detail instance. If one is already open it is only made visible
        ' again; otherwise it is docked into the main MDI window first.
        If Application.OpenForms.OfType(Of frmQuotationDetail)().Any() Then
            With My.Forms.frmQuotationDetail
                .Visible = True
            End With
        Else
            With My.Forms.frmQuotationDetail
                .MdiParent = My.Forms.frmMain
                .Visible = True
                .Dock = DockStyle.Fill
                .Show()
            End With
        End If
    End Sub

    Private Sub HandleEmptyEvent(sender As Object, e As EventArgs)

    End Sub

    Private Sub StartNewQuotation(sender As Object, e As EventArgs) Handles ButtonItem1.Click
        ' In quiet mode, having 11 or more saved quotations stops here with a warning, and no
        ' flags or numbers change.
        If AppFlags.IsQuietMode Then
            DatabaseModule.SqlText = "Select Count(ID) From QOTHD"
            If _database.Exec_Count(DatabaseModule.SqlText) > 10 Then
                MessageBox.Show("The number of quotations allowed in this edition has been reached.", "Quotation", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If
        End If

        ' A new quotation takes the number after the highest saved one (1 when none is saved).
        RecordStore.Defaults.QuotationNo = _database.SetupAutoID("Select Max(ID) From QOTHD")
        ' These flags mark the record as new, not loaded and unchanged, and they are set before
        ' the detail form is shown.
        DatabaseModule.IsDataLoaded = False
        AppFlags.IsNewRecord = True
        DatabaseModule.IsRowChanged = False
        ShowQuotationDetail()
    End Sub

End Class
