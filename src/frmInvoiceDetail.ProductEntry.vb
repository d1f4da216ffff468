' Handles product entry on the invoice detail form. A key in the form, or the lookup button, tries
' to save the typed product code as an invoice line with SaveInvoiceDetail. If that fails, or from
' the button, it opens the product picker modally and saves what the picker leaves in
' DatabaseModule.UserName. That shared field, together with AppFlags.LookupMode and SelectMode,
' carries the choice back, so each path clears UserName and sets the flags before the dialog and
' resets LookupMode and UserName after it. The delete and new buttons remove a line or reset the
' form.
Imports Support

Partial Public Class frmInvoiceDetail
    Inherits Form

#Region "Form Events"

    Private Sub InvoiceDetailFormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ObjectDisposer.Invoke(Me)
        FormRefresher.Invoke(Me)
    End Sub
    Private Sub InvoiceDetailKeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Any frmProduct still open from an earlier lookup is closed before the key is handled.
        Dim frmProductOpened = (From form In OpenFormsGetter.Invoke().OfType(Of frmProduct)()).Any
        If frmProductOpened Then
            FormCloser.Execute(ReportContext.ActiveDocument.frmProduct)
        End If
        ' Only the key code read from the resource table starts a save attempt, and the text box
        ' is emptied only when SaveInvoiceDetail returns True.
        If KeyCodeReader.Invoke(e) = ResourceReader.ReadInt32(68348) Then
            If SaveInvoiceDetail(Holder045.Execute(txtProductCode)) Then
                SlotHolder075.Execute(txtProductCode, "")
            Else
                ' UserName is blanked before the picker is shown, so a value left from an earlier
                ' lookup cannot be taken as this pick.
                DatabaseModule.UserName = ""
                AppFlags.LookupMode = ResourceReader.ReadInt32(68352) <> 0
                AppFlags.SelectMode = ResourceReader.ReadInt32(68356) <> 0
                ModalDialogShower.Invoke(ReportContext.ActiveDocument.frmProduct)
                ' VB's Or is not short-circuit, so both tests run, and passing either one sends
                ' the picked value to SaveInvoiceDetail, whose result is not checked here.
                If EmptyStringCheck.Invoke(DatabaseModule.UserName) > ResourceReader.ReadInt32(68360) Or If(SlotHolder106.Invoke(SelfHolder042.Invoke(DatabaseModule.UserName), "", ResourceReader.ReadInt32(68364) <> 0) = ResourceReader.ReadInt32(68368), 1, 0) = ResourceReader.ReadInt32(68372) Then
                    SaveInvoiceDetail(DatabaseModule.UserName)
                End If
                ' LookupMode is reset and UserName blanked whether or not a value was saved, so
                ' later code sees no pending pick.
                AppFlags.LookupMode = ResourceReader.ReadInt32(68376) <> 0
                DatabaseModule.UserName = ""
            End If
        End If
        ' Holder043 runs on the product box after every key-down, matched key or not.
        Holder043.Execute(txtProductCode)
    End Sub
    Private Sub InvoiceDetailKeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        Dim frmProductOpened = (From form In OpenFormsGetter.Invoke().OfType(Of frmProduct)()).Any
        If frmProductOpened Then
            FormCloser.Execute(ReportContext.ActiveDocument.frmProduct)
        End If
        ' The empty Then branch means nothing happens when either test on the box's text holds;
        ' because Or is not short-circuit, both tests run on every key press.
        If SlotHolder106.Invoke(SelfHolder042.Invoke(Holder045.Execute(txtProductCode)), "", ResourceReader.ReadInt32(68380) <> 0) = ResourceReader.ReadInt32(68384) Or DoubleConverter.Invoke(SelfHolder042.Invoke(SelfHolder007.Invoke(TextLengthReader.Invoke(Holder045.Execute(txtProductCode))))) = ResourceReader.ReadDouble(68388) Then
        Else
            ' The text goes through FiscalYearHolder three times with different table strings,
            ' each result written back to the box before the next call reads it, so the order of
            ' these three steps matters.
            SlotHolder075.Execute(txtProductCode, FiscalYearHolder.Invoke(SelfHolder042.Invoke(Holder045.Execute(txtProductCode)), StringTable2.GetString(232), "", ResourceReader.ReadInt32(68396), ResourceReader.ReadInt32(68400), ResourceReader.ReadInt32(68404)))
            SlotHolder075.Execute(txtProductCode, FiscalYearHolder.Invoke(SelfHolder042.Invoke(Holder045.Execute(txtProductCode)), StringTable2.GetString(10647), "", ResourceReader.ReadInt32(68408), ResourceReader.ReadInt32(68412), ResourceReader.ReadInt32(68416)))
            SlotHolder075.Execute(txtProductCode, FiscalYearHolder.Invoke(SelfHolder042.Invoke(Holder045.Execute(txtProductCode)), StringTable2.GetString(10650), "", ResourceReader.ReadInt32(68420), ResourceReader.ReadInt32(68424), ResourceReader.ReadInt32(68428)))
            ' For the matching key character the event's handled flag is set first, and the
            ' save-or-pick path then follows the key-down handler, with TextResetter emptying the
            ' box after a successful save.
            If InstanceHolder023.Execute(e) = ResourceReader.ReadInt32(68432) Then
                KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(68436) <> 0)
                If SaveInvoiceDetail(Holder045.Execute(txtProductCode)) Then
                    TextResetter.Invoke(txtProductCode)
                Else
                    DatabaseModule.UserName = ""
                    AppFlags.LookupMode = ResourceReader.ReadInt32(68440) <> 0
                    AppFlags.SelectMode = ResourceReader.ReadInt32(68444) <> 0
                    ModalDialogShower.Invoke(ReportContext.ActiveDocument.frmProduct)
                    If EmptyStringCheck.Invoke(DatabaseModule.UserName) > ResourceReader.ReadInt32(68448) Or If(SlotHolder106.Invoke(SelfHolder042.Invoke(DatabaseModule.UserName), "", ResourceReader.ReadInt32(68452) <> 0) = ResourceReader.ReadInt32(68456), 1, 0) = ResourceReader.ReadInt32(68460) Then
                        SaveInvoiceDetail(DatabaseModule.UserName)
                    End If
                    AppFlags.LookupMode = ResourceReader.ReadInt32(68464) <> 0
                    DatabaseModule.UserName = ""
                End If
            End If
        End If
    End Sub

#End Region

#Region "Product Detail section : Operation methods"

    ''' <summary>
    ''' Unlike the key handlers, this button never tries the typed code first; it goes straight to
    ''' the picker, from a new instance each time.
    ''' </summary>
    Private Sub ProductLookupClick(sender As Object, e As EventArgs) Handles _searchProductButton.Click
        DatabaseModule.UserName = ""
        AppFlags.LookupMode = ResourceReader.ReadInt32(68320) <> 0
        AppFlags.SelectMode = ResourceReader.ReadInt32(68324) <> 0
        ' Each lookup works with a fresh picker instance from ProductFormFactory.
        Dim productForm As frmProduct = ProductFormFactory.Invoke()
        ModalDialogShower.Invoke(productForm)
        ' This uses the same selection test as the key handlers, and the save result is again
        ' ignored.
        If EmptyStringCheck.Invoke(DatabaseModule.UserName) > ResourceReader.ReadInt32(68328) Or If(SlotHolder106.Invoke(SelfHolder042.Invoke(DatabaseModule.UserName), "", ResourceReader.ReadInt32(68332) <> 0) = ResourceReader.ReadInt32(68336), 1, 0) = ResourceReader.ReadInt32(68340) Then
            SaveInvoiceDetail(DatabaseModule.UserName)
        End If
        AppFlags.LookupMode = ResourceReader.ReadInt32(68344) <> 0
        DatabaseModule.UserName = ""
        Holder043.Execute(txtProductCode)
    End Sub
    Private Sub DeleteLineClick(sender As Object, e As EventArgs) Handles btnDelete.Click
        ' The delete button takes the current line off, as the delete key does.
        ApplyItemChange(StringTable2.GetString(9452))
    End Sub
    Private Sub ClearFormClick(sender As Object, e As EventArgs) Handles btnNew.Click
        StringDateHelpers.ClearInputLanguages()
        ' A new invoice: the boxes emptied, the lines taken off and the key cleared, so that the
        ' next save adds a row.
        BLL.ClearForm(Me)
        _dataGridView.Rows.Clear()
        _invoiceId = 0
    End Sub

#End Region

End Class
