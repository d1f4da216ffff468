' Sets up the quotation detail window when it opens and routes function keys to its actions. On
' load it styles the form, builds the grid, fields and toolbar, and adds a document-type combo to
' the report viewer toolbar. It then reads the focused row of the main form's quotation grid to
' pick the quotation to show. Edit mode comes from DatabaseModule.IsDataLoaded, and
' AppFlags.AllowEdit decides whether save and delete are enabled. The order-number box gets
' autocomplete entries from a query chosen by the show-all checkbox, using the shared
' DatabaseModule connection, command and adapter.
Imports System.Data.SqlClient
Imports Support

Partial Public Class frmQuotationDetail
    Inherits System.Windows.Forms.Form

#Region " Variable Declartion "

    Friend WithEvents MoveDownButton As System.Windows.Forms.Button
    Friend WithEvents MoveUpButton As System.Windows.Forms.Button

#End Region

#Region "FormProperty"

    ''' <summary>
    ''' Keys reach this handler even when a child control has focus, because the load handler sets
    ''' KeyPreview; F6 goes through the same handler as the save button.
    ''' </summary>
    Private Sub HandleKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        'Add Key F5 for Save 
        Select Case (e.KeyCode)

            Case Keys.F1
                Call ConfirmAndSaveQuotation("")
            Case Keys.F3
                Call ValidateCode("")
            Case Keys.F5
                Call PreviewQuotation(sender, e)
            Case Keys.F6
                Call SaveButtonClick(sender, e)
            Case Keys.F8
                Me.Close()

        End Select
    End Sub

    Private Sub HandleFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        With lblcaption
            .Font = New Font("", 12.0!, FontStyle.Bold, GraphicsUnit.Point, CType(186, Byte))
        End With

        Me.KeyPreview = True
        Me.ControlBox = True
        Me.ShowInTaskbar = True
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

        Call InitializeDetailGrid()
        Call PopulateFormFields()
        Call SetupToolbar()
        Call InitializeProductCombo()
        ' Replaces the index 0 chosen in InitializeProductCombo, so that method must run first to
        ' fill the four items; a stored index outside 0 to 3 throws.
        _documentTypeComboBox.SelectedIndex = RecordStore.Defaults.DocumentTypeIndex
        btnDelete.Enabled = False
        txtQuotationNo.ReadOnly = True
        txtQuotationDate.ReadOnly = True

        Dim autoCompleteList As AutoCompleteStringCollection
        Dim toolTip As New ToolTip()
        toolTip.SetToolTip(btnPrint, "")
        toolTip.SetToolTip(btnPrint, "")
        toolTip.SetToolTip(MoveUpButton, "")
        toolTip.SetToolTip(MoveDownButton, "")

        ' Comes from shared module state set before this form was opened.
        _isEditMode = DatabaseModule.IsDataLoaded

        If _isEditMode Then
            ' In this branch _pendingTicks is not read from the grid and keeps the value it
            ' already had.
            If AppFlags.AllowEdit = True Then
                btnSave.Visible = True
                btnSave.Enabled = True
                btnDelete.Enabled = True
            Else
                With frmQuotationMain
                    ' CLng throws if the focused cell is not numeric.
                    _pendingTicks = CLng(.QuotationGridView.GetRowCellValue(.QuotationGridView.FocusedRowHandle, .QuotationGridView.Columns("")).ToString())
                End With
                Me.Refresh()
                btnSave.Visible = True
                btnSave.Enabled = False
                btnDelete.Enabled = False
            End If
        Else
            With frmQuotationMain
                ' For a new quotation the value comes from the first column of the main grid's
                ' focused row.
                _pendingTicks = CLng(.QuotationGridView.GetRowCellValue(.QuotationGridView.FocusedRowHandle, .QuotationGridView.Columns(0)).ToString())
            End With
            Me.Refresh()
            btnSave.Visible = True
            btnSave.Enabled = True
        End If
        ' The quotation read from the list is the one whose header the window reads; a saved
        ' one opened for editing loads into the window.
        RecordStore.Defaults.Value = CInt(_pendingTicks)
        ' Runs after Defaults.Value is set, so the reload reads the quotation just chosen.
        If _isEditMode Then Call RefreshQuotationDetail()

        cmbCustomer.DropDownStyle = ComboBoxStyle.DropDownList
        chkShowAll.Enabled = True

        With Me.cmbOrderNo
            .AutoCompleteMode = AutoCompleteMode.SuggestAppend
            .AutoCompleteSource = AutoCompleteSource.CustomSource
            autoCompleteList = New AutoCompleteStringCollection()
            ' The list must be filled before it is assigned as the combo's source on the next
            ' line.
            Call PopulateAutoComplete(autoCompleteList)
            .AutoCompleteCustomSource = autoCompleteList
            .Focus()
        End With
    End Sub

#End Region

#Region " Other Functions "

    Private Sub PopulateAutoComplete(ByVal autoCompleteList As AutoCompleteStringCollection)
        ' A fresh DataSet on each call means Tables(0) holds only this query's result.
        DatabaseModule.DataSet = New DataSet()
        Dim row As DataRow

        ' The Finally block closes the connection in every case, even if a caller had already
        ' opened it.
        If DatabaseModule.Connection.State = ConnectionState.Closed Then
            DatabaseModule.Connection.Open()
        End If

        Try
            If chkShowAll.Checked Then
                DatabaseModule.Command = New OleDb.OleDbCommand("", DatabaseModule.Connection)
            Else
                DatabaseModule.Command = New OleDb.OleDbCommand("", DatabaseModule.Connection)
            End If
            DatabaseModule.Adapter = New OleDb.OleDbDataAdapter(DatabaseModule.Command)
            DatabaseModule.Adapter.Fill(DatabaseModule.DataSet)

            For Each row In DatabaseModule.DataSet.Tables(0).Rows
                ' Only the first column of each row becomes a suggestion.
                autoCompleteList.Add(row(0).ToString())
            Next
        Catch ex As Exception
            ' The error is shown and swallowed, and the list keeps any entries added before the
            ' failure.
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If DatabaseModule.Adapter IsNot Nothing Then DatabaseModule.Adapter.Dispose()
            If DatabaseModule.Command IsNot Nothing Then DatabaseModule.Command.Dispose()
            DatabaseModule.Connection.Close()
        End Try
    End Sub

    Private Sub InitializeProductCombo()
        ' The PlaceHolder lets a WinForms combo box sit inside the ActiveReports viewer toolbar.
        Dim holder As New DataDynamics.ActiveReports.Toolbar.PlaceHolder()

        With holder
            .Size = New Size(150, 21)
        End With

        _documentTypeComboBox.DropDownStyle = ComboBoxStyle.DropDownList
        _documentTypeComboBox.Items.Add("")
        _documentTypeComboBox.Items.Add("")
        _documentTypeComboBox.Items.Add("")
        _documentTypeComboBox.Items.Add("")
        _documentTypeComboBox.SelectedIndex = 0

        With _documentTypeComboBox
            .Size = New Size(150, 21)
        End With

        holder.Control.Controls.Add(_documentTypeComboBox)
        holder.Id = 0
        ' Inserting at position 0 puts the combo before the viewer's existing tools.
        ReportViewer.Toolbar.Tools.Insert(0, holder)
    End Sub

#End Region
End Class
