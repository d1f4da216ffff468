' This partial form class switches the product editor between two control states and deletes the
' product selected in the grid. SetControlsEnabled is the shared state switch. The load handler
' calls it, and so does a successful delete, and each time the product-code box flags are reset
' right after it. The delete handler reads the selected row's id and name and runs two count
' queries built from the id. If either query finds rows, it stops with a message; otherwise it
' asks for confirmation, runs the delete and removes the grid row. The key handlers filter typing
' in the product-code box and react to one key on the grid view.
#Region "Imports"

Imports DevExpress.XtraGrid.Views.Grid
Imports Support
#End Region

Partial Public Class frmProduct
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Other"
    ''' <summary>
    ''' Each enabled flag, and which branch runs, comes from comparing Enable (as 1 or 0) with an
    ''' integer read from ResourceReader, so the result depends on the stored values and not on
    ''' Enable alone. Both branches set the same read-only flags from different keys and load the
    ''' same image file.
    ''' </summary>
    Private Sub SetControlsEnabled(ByVal Enable As Boolean)
        ' The current image is kept so it can be disposed once the new one is shown, because
        ' Image.FromFile keeps its file open until the image is disposed.
        Dim previousImage As Image = picProduct.Image
        gcArea.Enabled = Enable
        gcCustomField.Enabled = Enable
        gcDimension.Enabled = (If(Enable, 1, 0) = ResourceReader.ReadInt32(91204))
        ceShowInPortal.Enabled = (If(Enable, 1, 0) = ResourceReader.ReadInt32(91208))
        ceMakeAvailableOnCredit.Enabled = (If(Enable, 1, 0) = ResourceReader.ReadInt32(91212))
        ceMakeAvailableOnCash.Enabled = (If(Enable, 1, 0) = ResourceReader.ReadInt32(91216))
        ceEnableScriptMode.Enabled = (If(Enable, 1, 0) = ResourceReader.ReadInt32(91220))
        ' Only this branch clears the text boxes, fills the three rate boxes with one shared
        ' string and resets both combo selections before setting the read-only flags.
        If If(Enable, 1, 0) = ResourceReader.ReadInt32(91224) Then
            txtProductName.Text = ""
            txtDescription.Text = ""
            txtUnit.Text = ""
            txtPurchaseRate.Text = StringTable2.GetString(10638)
            txtSaleRate.Text = StringTable2.GetString(10638)
            txtMRP.Text = StringTable2.GetString(10638)
            cmbCategory.Text = ""
            cmbTax.Text = ""
            cmbCategory.SelectedIndex = ResourceReader.ReadInt32(91228)
            cmbTax.SelectedIndex = ResourceReader.ReadInt32(91232)
            txtProductName.ReadOnly = ResourceReader.ReadInt32(91236) <> 0
            txtDescription.ReadOnly = ResourceReader.ReadInt32(91240) <> 0
            txtUnit.ReadOnly = ResourceReader.ReadInt32(91244) <> 0
            txtPurchaseRate.ReadOnly = ResourceReader.ReadInt32(91248) <> 0
            txtSaleRate.ReadOnly = ResourceReader.ReadInt32(91252) <> 0
            txtMRP.ReadOnly = ResourceReader.ReadInt32(91256) <> 0
            cmbCategory.ReadOnly = ResourceReader.ReadInt32(91260) <> 0
            cmbTax.ReadOnly = ResourceReader.ReadInt32(91264) <> 0
            txtBarcode.ReadOnly = ResourceReader.ReadInt32(91268) <> 0
            txtHSNCode.ReadOnly = ResourceReader.ReadInt32(91272) <> 0
            txtMinStock.ReadOnly = ResourceReader.ReadInt32(91276) <> 0
            txtOpeningStock.ReadOnly = ResourceReader.ReadInt32(91280) <> 0
            ' Image.FromFile throws if the combined path does not exist, and the exception leaves
            ' the method before the old image is disposed.
            picProduct.Image = Image.FromFile(_imagePath & StringTable2.GetString(199496))
        Else
            txtProductName.ReadOnly = ResourceReader.ReadInt32(91284) <> 0
            txtDescription.ReadOnly = ResourceReader.ReadInt32(91288) <> 0
            txtUnit.ReadOnly = ResourceReader.ReadInt32(91292) <> 0
            txtPurchaseRate.ReadOnly = ResourceReader.ReadInt32(91296) <> 0
            txtSaleRate.ReadOnly = ResourceReader.ReadInt32(91300) <> 0
            txtMRP.ReadOnly = ResourceReader.ReadInt32(91304) <> 0
            cmbCategory.ReadOnly = ResourceReader.ReadInt32(91308) <> 0
            cmbTax.ReadOnly = ResourceReader.ReadInt32(91312) <> 0
            txtBarcode.ReadOnly = ResourceReader.ReadInt32(91316) <> 0
            txtHSNCode.ReadOnly = ResourceReader.ReadInt32(91320) <> 0
            txtMinStock.ReadOnly = ResourceReader.ReadInt32(91324) <> 0
            txtOpeningStock.ReadOnly = ResourceReader.ReadInt32(91328) <> 0
            picProduct.Image = Image.FromFile(_imagePath & StringTable2.GetString(199496))
        End If
        ' The reference check stops the method from disposing the image that is now on screen;
        ' FromFile returns a new object on each call, so normally the old bitmap is released.
        If previousImage IsNot Nothing AndAlso previousImage IsNot picProduct.Image Then
            previousImage.Dispose()
        End If
    End Sub
#End Region

#Region "Event"
    ''' <summary>
    ''' The load handler runs SetControlsEnabled first, then sets the product-code and search box
    ''' flags from stored values.
    ''' </summary>
    Private Sub HandleFormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetControlsEnabled(ResourceReader.ReadInt32(91332) <> 0)
        txtProductCode.ReadOnly = ResourceReader.ReadInt32(91336) <> 0
        txtProductCode.TabStop = ResourceReader.ReadInt32(91340) <> 0
        txtSearch.ReadOnly = ResourceReader.ReadInt32(91344) <> 0
    End Sub

    Private Sub HandleDeleteClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim productId As Long
        Dim productName As String
        Dim answer As Byte
        Dim query As String
        ' The Then branch is empty, so nothing happens when the row count equals the stored value;
        ' every other count goes on to the delete steps.
        If TryCast(grdProduct.MainView, GridView).RowCount = ResourceReader.ReadInt32(91348) Then
        Else
            grdProduct.Focus()
            productId = CLng(grdProductView.GetRowCellValue(grdProductView.GetSelectedRows()(ResourceReader.ReadInt32(91352)), StringTable2.GetString(8966)))
            productName = CStr(grdProductView.GetRowCellValue(grdProductView.GetSelectedRows()(ResourceReader.ReadInt32(91356)), StringTable2.GetString(9004)))
            ' The product id is joined as text between two stored fragments to build the first
            ' count query.
            query = StringTable2.GetString(201901) & CStr(productId) & StringTable2.GetString(189612)
            ' Both usage checks share one Try block: any database exception shows its message and
            ' ends the handler before the confirmation prompt.
            Try
                ' A count above the stored threshold blocks the delete and shows a message naming
                ' the product. The second query repeats this check against another stored query.
                If _database.GetRecordCount(query) > ResourceReader.ReadInt32(91360) Then
                    MessageBox.Show(StringTable2.GetString(73852) & productName & StringTable2.GetString(202273), StringTable2.GetString(3923), CType(ResourceReader.ReadInt32(91364), MessageBoxButtons), CType(ResourceReader.ReadInt32(91368), MessageBoxIcon))
                    Exit Sub
                End If
                query = StringTable2.GetString(202346) & CStr(productId) & StringTable2.GetString(189612)
                If _database.GetRecordCount(query) > ResourceReader.ReadInt32(91372) Then
                    MessageBox.Show(StringTable2.GetString(73852) & productName & StringTable2.GetString(202734), StringTable2.GetString(3923), CType(ResourceReader.ReadInt32(91376), MessageBoxButtons), CType(ResourceReader.ReadInt32(91380), MessageBoxIcon))
                    Exit Sub
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, StringTable2.GetString(3688), CType(ResourceReader.ReadInt32(91384), MessageBoxButtons), CType(ResourceReader.ReadInt32(91388), MessageBoxIcon))
                Exit Sub
            End Try
            ' The DialogResult is narrowed to a Byte, which holds every DialogResult value, and is
            ' then compared with a stored integer.
            answer = CByte(MessageBox.Show(StringTable2.GetString(202809) & productName, StringTable2.GetString(32208), CType(ResourceReader.ReadInt32(91392), MessageBoxButtons), CType(ResourceReader.ReadInt32(91396), MessageBoxIcon), CType(ResourceReader.ReadInt32(91400), MessageBoxDefaultButton)))
            If answer = ResourceReader.ReadInt32(91404) Then
                query = StringTable2.GetString(202898) & CStr(productId)
                ' The dialog, the control reset and the row removal happen only when ExecuteQuery
                ' reports success; otherwise the form is left unchanged.
                If _database.ExecuteQuery(query) Then
                    ReportContext.ActiveDocument.MessageForm = My.Forms.frmMessage
                    ReportContext.ActiveDocument.MessageForm.ShowDialog()
                    ' DoEvents processes pending window messages after the modal dialog closes and
                    ' before the control states change.
                    Application.DoEvents()
                    SetControlsEnabled(ResourceReader.ReadInt32(91408) <> 0)
                    txtProductCode.ReadOnly = ResourceReader.ReadInt32(91412) <> 0
                    txtProductCode.TabStop = ResourceReader.ReadInt32(91416) <> 0
                    ' The view removes the focused row directly instead of reloading from the
                    ' database. The count label is then rebuilt from the view's new RowCount.
                    grdProductView.DeleteRow(grdProductView.FocusedRowHandle)
                    lblRecordCount.Text = StringTable2.GetString(29531) & CStr(grdProductView.RowCount) & StringTable2.GetString(29550)
                End If
            End If
        End If
    End Sub

    Private Sub HandleNoOpClick(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' This first If/Else sets Handled from the ReadOnly state. The second If/Else below assigns
    ''' Handled on every path, so that later assignment is the one that stands.
    ''' </summary>
    Private Sub HandleKeyPressFilter(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtProductCode.KeyPress
        If txtProductCode.ReadOnly Then
            e.Handled = ResourceReader.ReadInt32(91420) <> 0
        Else
            e.Handled = ResourceReader.ReadInt32(91424) <> 0
        End If
        ' When the key code matches the stored value, the key is marked as handled and a stored
        ' key string is sent with SendKeys.
        If Asc(e.KeyChar) = ResourceReader.ReadInt32(91428) Then
            e.Handled = ResourceReader.ReadInt32(91432) <> 0
            SendKeys.Send(StringTable2.GetString(11733))
        Else
            e.Handled = StringDateHelpers.IsWeekendDay(Asc(e.KeyChar))
        End If
    End Sub

    ''' <summary>
    ''' The handler is attached to gvProduct's KeyDown. On a matching key code it calls
    ''' RefreshProductDetails with the same sender and args, then sets Handled from a stored value.
    ''' </summary>
    Private Sub HandleKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gvProduct.KeyDown
        If CInt(e.KeyCode) = ResourceReader.ReadInt32(91436) Then
            Me.RefreshProductDetails(sender, e)
            e.Handled = ResourceReader.ReadInt32(91440) <> 0
        End If
    End Sub

#End Region

End Class
