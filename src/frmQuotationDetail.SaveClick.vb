Imports System.Data.OleDb
Imports Microsoft.VisualBasic.CompilerServices
Imports Support

Partial Public Class frmQuotationDetail
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refills cmbCustomer from a query whose text is two stored strings with filter placed between
    ''' them, so filter must be SQL that fits there; the empty default adds nothing. Tag is reset to
    ''' an empty string first, so with no rows it stays empty.
    ''' </summary>
    Private Sub LoadQuotationDetails(Optional ByVal filter As String = "")
        cmbCustomer.Items.Clear()
        cmbCustomer.Tag = ""
        DatabaseModule.SqlText = StringTable2.GetString(90102) & filter & StringTable2.GetString(90350)
        Dim reader As OleDbDataReader = Nothing
        Try
            DatabaseModule.Command = New OleDbCommand()
            If DatabaseModule.Connection.State = ResourceReader.ReadInt32(101284) Then
                DatabaseModule.Connection.Open()
            End If
            DatabaseModule.Command.Connection = DatabaseModule.Connection
            DatabaseModule.Command.CommandText = DatabaseModule.SqlText
            reader = DatabaseModule.Command.ExecuteReader()
            While reader.Read()
                cmbCustomer.Items.Add(reader(StringTable2.GetString(11681)).ToString())
                ' Tag is overwritten on each row, so after the loop it holds the id read from the
                ' last row only.
                cmbCustomer.Tag = Val(reader(StringTable2.GetString(11660)).ToString())
            End While
            reader.Close()
            DatabaseModule.Command.Dispose()
        Catch ex As Exception
            ' On failure the reader is closed if it was opened, and the message is shown instead
            ' of being thrown.
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then reader.Close()
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub SaveButtonClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        Dim lookupSql As String
        Dim rowIndex, lastRow As Integer
        Dim numberBox As TextBox
        Dim lateArgs(), copyArgs As Object
        Dim copyBack As Boolean()

        ' The checks run in order: quotation number, then contact name, then item rows. The first
        ' one that fails shows its message, focuses the matching control and ends the save.
        If txtQuotationNo.Text = "" Or IsNothing(txtQuotationNo.Text) Or Len(txtQuotationNo.Text) = ResourceReader.ReadInt32(101296) Then
            MessageBox.Show(StringTable2.GetString(215963), StringTable2.GetString(3923), CType(ResourceReader.ReadInt32(101300), MessageBoxButtons), CType(ResourceReader.ReadInt32(101304), MessageBoxIcon))
            txtQuotationNo.Focus()
        ElseIf txtContactName.Text = "" Or IsNothing(txtContactName.Text) Or Len(txtContactName.Text) = ResourceReader.ReadInt32(101316) Then
            MessageBox.Show(StringTable2.GetString(92668), StringTable2.GetString(3923), CType(ResourceReader.ReadInt32(101320), MessageBoxButtons), CType(ResourceReader.ReadInt32(101324), MessageBoxIcon))
            cmbContact.Focus()
        ElseIf dgvItems.RowCount = ResourceReader.ReadInt32(101328) Then
            MessageBox.Show(StringTable2.GetString(20708), StringTable2.GetString(3688), CType(ResourceReader.ReadInt32(101332), MessageBoxButtons), CType(ResourceReader.ReadInt32(101336), MessageBoxIcon))
            btnAddItem.Focus()
        Else
            lastRow = dgvItems.RowCount - ResourceReader.ReadInt32(101344)
            ' Every row's required cell must be filled before anything is written. The row number
            ' in the message is rowIndex plus a stored offset.
            For rowIndex = ResourceReader.ReadInt32(101340) To lastRow
                If dgvItems.Rows(rowIndex).Cells(ResourceReader.ReadInt32(101348)).Value = "" Or IsNothing(dgvItems.Rows(rowIndex).Cells(ResourceReader.ReadInt32(101356)).Value) Then
                    MessageBox.Show(StringTable2.GetString(125474) & CStr(rowIndex + ResourceReader.ReadInt32(101360)) & StringTable2.GetString(125501), StringTable2.GetString(125612), CType(ResourceReader.ReadInt32(101364), MessageBoxButtons), CType(ResourceReader.ReadInt32(101368), MessageBoxIcon))
                    Return
                End If
                ' This marker text is the one ConfirmAndSaveQuotation writes into a new line, so
                ' only those lines are checked for an existing record. Their value is trimmed,
                ' upper-cased and has its single quotes doubled before going into the query.
                If dgvItems.Rows(rowIndex).Cells(ResourceReader.ReadInt32(101372)).Value = StringTable2.GetString(124548) Then
                    DatabaseModule.SqlText = StringTable2.GetString(125639) & Replace(UCase(Trim(dgvItems.Rows(rowIndex).Cells(ResourceReader.ReadInt32(101380)).Value.ToString())), "'", "''") & StringTable2.GetString(232)
                    If _dataBase.RecordExists(DatabaseModule.SqlText) Then
                        MessageBox.Show(StringTable2.GetString(125474) & CStr(rowIndex + ResourceReader.ReadInt32(101384)) & StringTable2.GetString(125773), StringTable2.GetString(125612), CType(ResourceReader.ReadInt32(101388), MessageBoxButtons), CType(ResourceReader.ReadInt32(101392), MessageBoxIcon))
                        Return
                    End If
                End If
            Next

            ' The customer and contact ids are looked up again. When a lookup returns the stored
            ' value, the Tag is replaced, so a later save sees the replacement id.
            lookupSql = StringTable2.GetString(93390) & Val(cmbCustomer.Tag)
            If _dataBase.GetIntegerValue(lookupSql) = ResourceReader.ReadInt32(101400) Then cmbCustomer.Tag = ResourceReader.ReadInt32(101404)
            lookupSql = StringTable2.GetString(93499) & Val(txtContactName.Tag)
            If _dataBase.GetIntegerValue(lookupSql) = ResourceReader.ReadInt32(101408) Then txtContactName.Tag = ResourceReader.ReadInt32(101412)

            Dim enteredNumber As String = Trim(txtQuotationNo.Text)
            Dim stringsType As Type = GetType(Strings)
            Dim methodName As String = StringTable2.GetString(20787)
            ' A Strings method, named by a stored string, is called late-bound with
            ' txtQuotationNo.Tag as its only argument. copyBack lets the call write a changed
            ' argument back, and that value is then put back into Tag.
            lateArgs = New Object(0) {}
            numberBox = txtQuotationNo
            lateArgs(0) = numberBox.Tag
            copyArgs = lateArgs
            copyBack = New Boolean(0) {}
            copyBack(0) = True
            Dim storedNumber As Object = NewLateBinding.LateGet(Nothing, stringsType, methodName, copyArgs, Nothing, Nothing, copyBack)
            If copyBack(0) Then numberBox.Tag = copyArgs(0)

            ' The duplicate check runs only when the trimmed entered number differs from the value
            ' derived from Tag.
            If enteredNumber <> storedNumber Then
                DatabaseModule.SqlText = StringTable2.GetString(216016) & Replace(UCase(txtQuotationNo.Text), "'", "''") & StringTable2.GetString(232)
                If _dataBase.GetRecordCount(DatabaseModule.SqlText) > ResourceReader.ReadInt32(101448) Then
                    Dim loadExisting As Integer
                    ' OrElse skips the Checked test when chkOverwrite is disabled. Disabled or
                    ' unchecked picks one stored value; enabled and checked picks the other.
                    If Not chkOverwrite.Enabled OrElse Not chkOverwrite.Checked Then
                        loadExisting = ResourceReader.ReadInt32(101452)
                    Else
                        loadExisting = ResourceReader.ReadInt32(101456)
                    End If
                    ' A nonzero value loads the existing detail and then carries on to the save
                    ' below. Zero shows a message and returns without saving.
                    If loadExisting <> 0 Then
                        LoadQuotationDetail()
                    Else
                        MessageBox.Show(StringTable2.GetString(216200) & UCase(txtQuotationNo.Text) & StringTable2.GetString(20997), StringTable2.GetString(3688), CType(ResourceReader.ReadInt32(101460), MessageBoxButtons), CType(ResourceReader.ReadInt32(101464), MessageBoxIcon))
                        txtQuotationNo.Focus()
                        Return
                    End If
                End If
            End If

            ' After saving, PreviewQuotation runs with the same arguments. It only shows a message
            ' if detailGrid is empty; otherwise it builds the report for the chosen document type
            ' and switches tabQuotation to the preview page.
            SaveQuotationDetail()
            tabMain.SelectedTab = tabItems
            Me.PreviewQuotation(sender, e)
        End If
    End Sub

End Class
