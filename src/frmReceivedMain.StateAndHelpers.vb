Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' The received list's state flags, captions and the small helpers its key, load and toolbar
''' handlers call.
''' </summary>
Partial Public Class frmReceivedMain
    Inherits System.Windows.Forms.Form

    ' The list reloads on activation the first time and after a supplier name or code change.
    Private isActive, isChangeName, isChangeCodeCust, IsLoadFrmAgain As Boolean
    ' True when the detail window opens an existing entry, False for a new one.
    Private IsUpdate As Boolean
    ' 1 while an entry is being edited, 2 after it is saved.
    Private isEditMode As Integer

    ' The field names of the received grid's columns.
    Private Const FLD_RECEIVED_ID As String = "ReceivedID"
    Private Const FLD_COMPANY As String = "Company"
    Private Const FLD_STATUS As String = "Status"
    Private Const FLD_PRODUCT_NAME As String = "ProductName"
    Private Const FLD_RECEIVEDDATE As String = "ReceivedDate"

    ' The toolbar state SetEditData puts the list in when it opens.
    Private Const ButtonEdit As Integer = 1

    ' Captions, number formats and titles come from the program's text table, which is not part of
    ' this source: they read empty, like StringTable2.
    Private ReadOnly HEADERS(328) As String
    Private ReadOnly NumericFormat_glbl(0) As String
    Private Const SP_DON_VI_SUB_STRING As String = ""
    Private Const ModuleM As String = ""
    Private Const _Edit As String = ""
    Private Const _Error As String = ""
    Private Const _UnExpectedError As String = ""
    Private Const _Key As String = ""

    ''' <summary>
    ''' Lists the received entries between the two dates (by product when byProduct is set) and
    ''' lays out the grid's columns; the product list is grouped by product with its subtotals.
    ''' </summary>
    Private Sub SearchByCode(ByVal dateBegin As Date, ByVal dateEnd As Date, ByVal byProduct As Boolean)
        Support.DatabaseModule.StartTime = dateBegin
        Support.DatabaseModule.EndTime = dateEnd
        FilterGridControl.DataSource = LoadReceivedData(CByte(If(byProduct, 1, 0)))
        ConfigureGridColumns()
        If byProduct Then
            GroupAllDataProduct()
            GroupProductSale()
        End If
    End Sub

    ''' <summary>
    ''' Focuses the first received entry of the list.
    ''' </summary>
    Private Sub LoadReceivedFirst()
        If GridView.RowCount > 0 Then GridView.FocusedRowHandle = 0
    End Sub

    ''' <summary>
    ''' F2: lists the entries of the product typed in the box.
    ''' </summary>
    Private Sub FindBarcodeProduct(ByVal box As TextBox, ByVal e As KeyEventArgs)
        SearchByCode(FilterStartDateTimePicker.Value, FilterEndDateTimePicker.Value, Trim(box.Text) <> "")
    End Sub

    ''' <summary>
    ''' Fills the unit, user and supplier group boxes with their first (empty) choice.
    ''' </summary>
    Private Sub Init_ComboBox()
        cboUser.Items.Clear()
        cNhomNCC.Items.Clear()
    End Sub

    ''' <summary>
    ''' In the edit state the edit and delete buttons are enabled.
    ''' </summary>
    Private Sub SetEditData(ByVal mode As Integer)
        EditItem.Enabled = mode = ButtonEdit
        DeleteItem.Enabled = mode = ButtonEdit
    End Sub

    ''' <summary>
    ''' Shows the signed-in user after the window's name on its title bar.
    ''' </summary>
    Private Sub LoadUserInfoOnTitlBar(ByVal window As Form)
        If Support.DatabaseModule.UserName <> "" AndAlso Not window.Text.EndsWith(Support.DatabaseModule.UserName) Then
            window.Text = window.Text & " - " & Support.DatabaseModule.UserName
        End If
    End Sub

    ''' <summary>
    ''' Whether a new entry may be added: not while a received entry is locked in quiet mode.
    ''' </summary>
    Private Function CanAddNewRecord() As Boolean
        If Not Support.AppFlags.IsQuietMode Then Return True
        Return _database.GetRecordCount("SELECT COUNT(*) FROM Received WHERE Locked = 1") = 0
    End Function

    ''' <summary>
    ''' Shows the exception's message under the title.
    ''' </summary>
    Private Sub MyPresentException(ByVal ex As Exception, ByVal title As String)
        MessageBox.Show(ex.Message, title, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' Shows or hides the cost price column (and lets the user pick it in the column chooser).
    ''' </summary>
    Private Sub enable_disable_grid_columns(ByVal view As GridView, ByVal show As Boolean, ByVal keyPressed As Boolean)
        Dim col As DevExpress.XtraGrid.Columns.GridColumn = view.Columns.ColumnByFieldName("CostPrice")
        If col Is Nothing OrElse Not keyPressed Then Exit Sub
        col.OptionsColumn.ShowInCustomizationForm = show
        col.Visible = show
    End Sub

    ''' <summary>
    ''' Opens the detail window under the title for the received number (mode 1 views it, 3 edits
    ''' it).
    ''' </summary>
    Private Sub openXtraform(ByVal title As String, ByVal window As frmReceivedDetail, ByVal mode As Integer, ByVal receivedNo As String)
        window.Text = title
        window.ReadOnly = mode <> 3
        window.txtReceivedNo.Text = receivedNo
        window.Show()
    End Sub

    ''' <summary>
    ''' The edit and delete buttons follow whether a row is focused.
    ''' </summary>
    Private Sub dgvReceived_click()
        Dim hasRow As Boolean = GridView.FocusedRowHandle >= 0 AndAlso GridView.RowCount > 0
        EditItem.Enabled = hasRow
        DeleteItem.Enabled = hasRow
    End Sub

    ''' <summary>
    ''' The save button is enabled only while the list holds entries.
    ''' </summary>
    Private Sub isRecordFoundReceived(ByVal window As frmReceivedMain)
        window.SaveItem.Enabled = window.GridView.RowCount > 0
    End Sub

    ''' <summary>
    ''' Enables the toolbar's navigation (first flag) and its save button (second flag).
    ''' </summary>
    Private Sub setTranControls(ByVal navigate As Boolean, ByVal save As Boolean)
        NavFirstItem.Enabled = navigate
        NavPreviousItem.Enabled = navigate
        NavNextItem.Enabled = navigate
        NavLastItem.Enabled = navigate
        SaveItem.Enabled = save
    End Sub

    ''' <summary>
    ''' Empties the window's filter box.
    ''' </summary>
    Private Sub setBlankControl(ByVal window As frmReceivedMain)
        window.FilterTB.Text = ""
    End Sub
End Class
