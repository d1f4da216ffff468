' Loads the product selected in the grid into the form's edit controls. A click on the grid view
' runs OnProductChanged, which, when the grid has rows, focuses the grid, calls
' RefreshProductDetails and then sets the delete button and control states. RefreshProductDetails
' takes the selected row's id into _productId, queries that product through the shared
' DatabaseModule connection and adapter, and copies one result row into text and combo boxes.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports Support

Partial Public Class frmProduct
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub RefreshProductDetails(sender As Object, e As EventArgs)
        Dim dt As DataTable
        Dim rowCount As Integer
        Dim row As DataRow
        ' In new-product mode nothing is loaded; focus just moves to the code box.
        Dim flag As Boolean = chkNewProduct.Checked
        If flag Then
            txtCode.Focus()
        Else
            rowCount = TryCast(gcProduct.MainView, GridView).RowCount
            ' The row count is tested against resource-read values, and the method returns early
            ' when the test holds.
            flag = If(rowCount > ResourceReader.ReadInt32(90540), 1, 0) = ResourceReader.ReadInt32(90544)
            If flag Then
                Return
            End If
            ' GetSelectedRows is indexed by a resource-read value, and CLng throws if the id cell
            ' is not numeric.
            _productId = CLng(gvProduct.GetRowCellValue(gvProduct.GetSelectedRows()(ResourceReader.ReadInt32(90548)), StringTable2.GetString(8966)))
            flag = IsNothing(_productId) Or If(_productId > ResourceReader.ReadInt32(90552), 1, 0) = ResourceReader.ReadInt32(90556)
            If flag Then
                Return
            End If
            SetControlsEnabled(ResourceReader.ReadInt32(90560) <> 0)
            ' The id is joined into the SQL text as the string form of a Long, so it adds only
            ' digits and an optional sign.
            DatabaseModule.SqlText = StringTable2.GetString(199561) & CStr(_productId) & StringTable2.GetString(8925)
            If CInt(DatabaseModule.Connection.State) = ResourceReader.ReadInt32(90564) Then DatabaseModule.Connection.Open()
            DatabaseModule.Adapter = New OleDb.OleDbDataAdapter(DatabaseModule.SqlText, DatabaseModule.Connection)
            dt = New DataTable()
            DatabaseModule.Adapter.Fill(dt)
            ' ElementAtOrDefault gives Nothing when no row exists at that index, and the field
            ' reads below then throw.
            row = dt.AsEnumerable().ElementAtOrDefault(ResourceReader.ReadInt32(90568))
            txtCode.Text = CStr(row(StringTable2.GetString(8985)))
            ' Tag keeps each value as it was loaded.
            txtCode.Tag = txtCode.Text
            txtName.Text = "" & CStr(row(StringTable2.GetString(9004)))
            txtName.Tag = txtName.Text
            txtDescription.Text = "" & CStr(row(StringTable2.GetString(18529)))
            ' Prices go through CDbl before Format, so text that is not numeric throws here.
            txtSalesPrice.Text = "" & Format(CDbl(CStr(row(StringTable2.GetString(18510)))), StringTable2.GetString(10638))
            txtPurchasePrice.Text = "" & Format(CDbl(CStr(row(StringTable2.GetString(9027)))), StringTable2.GetString(10638))
            ' Each combo box is filled before its SelectedValue is set, so the stored value can
            ' match a loaded item.
            _comboBoxData.FillComboBox(cbOpration, StringTable2.GetString(123050), StringTable2.GetString(18453), StringTable2.GetString(123037))
            cbOpration.SelectedValue = "" & CStr(row(StringTable2.GetString(18453)))
            _comboBoxData.FillComboBox(cbSecondOpration, StringTable2.GetString(200395), StringTable2.GetString(183478), StringTable2.GetString(183451))
            cbSecondOpration.SelectedValue = "" & CStr(row(StringTable2.GetString(183478)))
            txtOpeningStock.Text = "" & Format(CDbl(CStr(row(StringTable2.GetString(18495)))), StringTable2.GetString(10638))
            Me.Text = CStr(row(StringTable2.GetString(199473)))
            ' The table and adapter are disposed, but the shared connection stays open.
            row = Nothing
            dt.Dispose()
            DatabaseModule.Adapter.Dispose()
            _isEditing = ResourceReader.ReadInt32(90572) <> 0
            txtCode.Focus()
            btnSaveNew.Enabled = ResourceReader.ReadInt32(90576) <> 0
        End If
    End Sub

    Private Sub OnProductChanged(sender As Object, e As EventArgs) Handles gvProduct.Click
        If TryCast(gcProduct.MainView, GridView).RowCount = ResourceReader.ReadInt32(90580) Then
        Else
            gcProduct.Focus()
            Me.RefreshProductDetails(sender, e)
            btndelete.Enabled = ResourceReader.ReadInt32(90584) <> 0
            btndelete.Visible = ResourceReader.ReadInt32(90588) <> 0
            SetControlsEnabled(ResourceReader.ReadInt32(90592) <> 0)
        End If
    End Sub
End Class
