' Builds two combo boxes for the report viewer's toolbar and handles the form's combo-box and key
' events. LayoutPrimaryComboBox and LayoutSecondaryComboBox follow the same sequence: they create
' a toolbar placeholder and size it, fill a combo box from the string table, size the combo, host
' it in the placeholder, and insert the placeholder into _viewerOne's toolbar tools.
' RefreshComboBoxStates runs whenever cmbInvoiceType changes. It updates cmbInvoiceStatus and sets
' the state of the date picker and of both toolbar combos. The key handlers on the ID and
' reference text boxes share one pattern: a matching key is marked handled and passes string-table
' entry 11733 to SlotHolder130.
Imports Support

Partial Public Class frmInvoiceDetail
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every size, style, tool id and insert position comes from ResourceReader at fixed offsets,
    ''' so a layout change means changing those entries, not this sequence. The combo gets eleven
    ''' entries in the order listed, and the first four use the same string offsets as the secondary
    ''' combo's four entries.
    ''' </summary>
    Private Sub LayoutPrimaryComboBox()
        Dim toolHolder As DataDynamics.ActiveReports.Toolbar.PlaceHolder = ToolbarPlaceHolderFactory.Execute()
        Dim holderSize As System.Drawing.Size
        ' holderSize is reused: it first holds the placeholder's size and is then refilled with
        ' the combo box's own size before ControlSizeSetter runs.
        SizeSetter.Execute(holderSize, ResourceReader.ReadInt32(72672), ResourceReader.ReadInt32(72676))
        PlaceHolderSizeSetter.Invoke(toolHolder, holderSize)
        ' The style is set twice, once here as a ComboBoxStyle and again after the items are added
        ' through DropDownStyleSetter with a raw integer. Both values come from separate resource
        ' entries, so keep them consistent.
        ComboBoxDropDownStyleSetter.Invoke(_cmbCustomer, CType(ResourceReader.ReadInt32(72680), System.Windows.Forms.ComboBoxStyle))
        ComboItemAdder.Invoke(ComboBoxItemsGetter.Invoke(_cmbCustomer), StringTable2.GetString(62308))
        ComboItemAdder.Invoke(ComboBoxItemsGetter.Invoke(_cmbCustomer), StringTable2.GetString(62329))
        ComboItemAdder.Invoke(ComboBoxItemsGetter.Invoke(_cmbCustomer), StringTable2.GetString(62350))
        ComboItemAdder.Invoke(ComboBoxItemsGetter.Invoke(_cmbCustomer), StringTable2.GetString(62371))
        ComboItemAdder.Invoke(ComboBoxItemsGetter.Invoke(_cmbCustomer), StringTable2.GetString(62392))
        ComboItemAdder.Invoke(ComboBoxItemsGetter.Invoke(_cmbCustomer), StringTable2.GetString(62413))
        ComboItemAdder.Invoke(ComboBoxItemsGetter.Invoke(_cmbCustomer), StringTable2.GetString(62434))
        ComboItemAdder.Invoke(ComboBoxItemsGetter.Invoke(_cmbCustomer), StringTable2.GetString(62455))
        ComboItemAdder.Invoke(ComboBoxItemsGetter.Invoke(_cmbCustomer), StringTable2.GetString(62476))
        ComboItemAdder.Invoke(ComboBoxItemsGetter.Invoke(_cmbCustomer), StringTable2.GetString(62497))
        ComboItemAdder.Invoke(ComboBoxItemsGetter.Invoke(_cmbCustomer), StringTable2.GetString(62520))
        DropDownStyleSetter.Invoke(_cmbCustomer, ResourceReader.ReadInt32(72684))
        SizeSetter.Execute(holderSize, ResourceReader.ReadInt32(72688), ResourceReader.ReadInt32(72692))
        ControlSizeSetter.Invoke(_cmbCustomer, holderSize)
        ' The combo joins the child controls of the placeholder's control. The tool id is then
        ' assigned before the placeholder is inserted at a resource-given position in the viewer's
        ' toolbar tools.
        ChildControlAdder.Invoke(ControlCollectionGetter.Invoke(PlaceHolderControlGetter.Invoke(toolHolder)), _cmbCustomer)
        ToolIdSetter.Invoke(toolHolder, ResourceReader.ReadInt32(72696))
        ToolbarToolInserter.Invoke(ViewerToolsReader.Invoke(ViewerToolbarGetter.Invoke(_viewerOne)), ResourceReader.ReadInt32(72700), toolHolder)
    End Sub

    ''' <summary>
    ''' Same sequence as LayoutPrimaryComboBox, applied to _modeComboBox with its own resource
    ''' offsets and only four entries.
    ''' </summary>
    Private Sub LayoutSecondaryComboBox()
        Dim toolHolder As DataDynamics.ActiveReports.Toolbar.PlaceHolder = ToolbarPlaceHolderFactory.Execute()
        Dim holderSize As System.Drawing.Size
        SizeSetter.Execute(holderSize, ResourceReader.ReadInt32(72704), ResourceReader.ReadInt32(72708))
        PlaceHolderSizeSetter.Invoke(toolHolder, holderSize)
        ComboBoxDropDownStyleSetter.Invoke(_modeComboBox, CType(ResourceReader.ReadInt32(72712), System.Windows.Forms.ComboBoxStyle))
        ComboItemAdder.Invoke(ComboBoxItemsGetter.Invoke(_modeComboBox), StringTable2.GetString(62308))
        ComboItemAdder.Invoke(ComboBoxItemsGetter.Invoke(_modeComboBox), StringTable2.GetString(62329))
        ComboItemAdder.Invoke(ComboBoxItemsGetter.Invoke(_modeComboBox), StringTable2.GetString(62350))
        ComboItemAdder.Invoke(ComboBoxItemsGetter.Invoke(_modeComboBox), StringTable2.GetString(62371))
        DropDownStyleSetter.Invoke(_modeComboBox, ResourceReader.ReadInt32(72716))
        SizeSetter.Execute(holderSize, ResourceReader.ReadInt32(72720), ResourceReader.ReadInt32(72724))
        ControlSizeSetter.Invoke(_modeComboBox, holderSize)
        ChildControlAdder.Invoke(ControlCollectionGetter.Invoke(PlaceHolderControlGetter.Invoke(toolHolder)), _modeComboBox)
        ToolIdSetter.Invoke(toolHolder, ResourceReader.ReadInt32(72728))
        ToolbarToolInserter.Invoke(ViewerToolsReader.Invoke(ViewerToolbarGetter.Invoke(_viewerOne)), ResourceReader.ReadInt32(72732), toolHolder)
    End Sub

    Private Sub RefreshComboBoxStates(ByVal sender As Object, ByVal e As EventArgs) Handles cmbInvoiceType.SelectedIndexChanged
        ' SlotHolder078 receives two values read from cmbInvoiceType and a resource flag. Its
        ' Boolean result decides whether cmbInvoiceStatus gets cmbInvoiceType's late-bound text or
        ' a value that SharedHolder062 derives from cmbInvoiceStatus's own PloverHolder value.
        Dim matches As Boolean = SlotHolder078.Execute(PloverHolder.Invoke(cmbInvoiceType), ReceiptHolder.Invoke(cmbInvoiceType), ResourceReader.ReadInt32(72736) <> 0)
        If matches Then
            SlotHolder075.Invoke(cmbInvoiceStatus, LateBoundTextReader.Invoke(cmbInvoiceType))
        Else
            SlotHolder075.Invoke(cmbInvoiceStatus, SharedHolder062.Execute(PloverHolder.Invoke(cmbInvoiceStatus)))
        End If

        ' Subtracting a resource offset makes the cases relative. With offset k, values k, k+1,
        ' k+2 and k+5 take the first branch, while k+3, k+4 and anything below k or above k+5 fall
        ' to Case Else.
        Select Case ReceiptHolder.Invoke(cmbInvoiceType) - ResourceReader.ReadInt32(72740)
            Case 0, 1, 2, 5
                ' Both branches set the same two controls with different resource flags, so every
                ' selection change gives _datePaidPicker and cmbInvoiceStatus a fresh state.
                Holder029.Invoke(_datePaidPicker, ResourceReader.ReadInt32(72744) <> 0)
                Holder029.Invoke(cmbInvoiceStatus, ResourceReader.ReadInt32(72748) <> 0)
            Case Else
                Holder029.Invoke(_datePaidPicker, ResourceReader.ReadInt32(72752) <> 0)
                Holder029.Invoke(cmbInvoiceStatus, ResourceReader.ReadInt32(72756) <> 0)
        End Select

        ' Each side turns a comparison into 0 or 1 and checks it against a resource value. For
        ' example, when _paymentTypeComboBox's value exceeds its threshold, the left side is true
        ' only if that resource value is 1. VB's And evaluates both sides, and the result sets
        ' _cmbCustomer and _modeComboBox together.
        matches = (If(ReceiptHolder.Invoke(_paymentTypeComboBox) > ResourceReader.ReadInt32(72760), 1, 0) = ResourceReader.ReadInt32(72764)) And (If(ReceiptHolder.Invoke(cmbInvoiceType) < ResourceReader.ReadInt32(72768), 1, 0) = ResourceReader.ReadInt32(72772))
        If matches Then
            Holder029.Invoke(_cmbCustomer, ResourceReader.ReadInt32(72776) <> 0)
            Holder029.Invoke(_modeComboBox, ResourceReader.ReadInt32(72780) <> 0)
        Else
            Holder029.Invoke(_cmbCustomer, ResourceReader.ReadInt32(72784) <> 0)
            Holder029.Invoke(_modeComboBox, ResourceReader.ReadInt32(72788) <> 0)
        End If
    End Sub

    Private Sub HandleFormActivated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
    End Sub

    Private Sub HandleFormDeactivated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Deactivate
    End Sub

    ''' <summary>
    ''' The shared caption is set before frmManageDetail is shown modally as the active document's
    ''' confirm prompt. cmbParty is reloaded only if DatabaseModule reports an open reader once the
    ''' dialog returns, and both branches load it with the same three string-table arguments.
    ''' </summary>
    Private Sub HandleSaveClick(ByVal sender As Object, ByVal e As EventArgs)
        DatabaseModule.Caption = StringTable2.GetString(24949)
        ReportContext.ActiveDocument.ConfirmPrompt = My.Forms.frmManageDetail
        ModalDialogShower.Invoke(ReportContext.ActiveDocument.ConfirmPrompt)
        If DatabaseModule.IsReaderOpen Then
            Dim filter As String
            ' _isAdding becomes 0 or 1 and is compared with a resource value. On a match, the
            ' party text is cleared and the list reloaded. A filter built from _invoiceId is then
            ' applied together with the string entry used as the load's second argument.
            If If(_isAdding, 1, 0) = ResourceReader.ReadInt32(72792) Then
                ComboBoxTextSetter.Invoke(cmbParty, String.Empty)
                ComboBoxLoader.Invoke(_comboBoxData, cmbParty, StringTable2.GetString(14205), StringTable2.GetString(14220), StringTable2.GetString(14237))
                filter = DayHolder.Execute(StringTable2.GetString(24958), SlotHolder009.Execute(_invoiceId))
                ComboBoxQueryTextSetter.Invoke(_comboBoxData, cmbParty, filter, StringTable2.GetString(14220))
            Else
                ComboBoxLoader.Invoke(_comboBoxData, cmbParty, StringTable2.GetString(14205), StringTable2.GetString(14220), StringTable2.GetString(14237))
            End If
        End If
    End Sub

    ''' <summary>
    ''' A character code equal to the resource value is marked handled and triggers SlotHolder130.
    ''' For any other key, Handled is set to whatever StringDateHelpers.IsWeekendDay returns for the
    ''' character code.
    ''' </summary>
    Private Sub HandlePrimaryKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _customerIdTextBox.KeyPress
        If KeyCharCodeReader.Invoke(InstanceHolder023.Invoke(e)) = ResourceReader.ReadInt32(72796) Then
            KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(72800) <> 0)
            SlotHolder130.Execute(StringTable2.GetString(11733))
        Else
            KeyPressHandledSetter.Invoke(e, StringDateHelpers.IsWeekendDay(KeyCharCodeReader.Invoke(InstanceHolder023.Invoke(e))))
        End If
    End Sub

    ''' <summary>
    ''' KeyDown counterpart for the same box. It uses KeyHandledSetter, whereas the tax ID handler
    ''' goes through SuppressKeyPressSetter.
    ''' </summary>
    Private Sub HandlePrimaryKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _customerIdTextBox.KeyDown
        If KeyCodeReader.Invoke(e) = ResourceReader.ReadInt32(72804) Then
            KeyHandledSetter.Invoke(e, ResourceReader.ReadInt32(72808) <> 0)
            SlotHolder130.Execute(StringTable2.GetString(11733))
        End If
    End Sub

    ''' <summary>
    ''' The tax ID box has no KeyPress handler here, so this KeyDown check is its only key handling
    ''' in this class part.
    ''' </summary>
    Private Sub HandlePrimaryEscapeKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _customerTaxIdTextBox.KeyDown
        If KeyCodeReader.Invoke(e) = ResourceReader.ReadInt32(72812) Then
            SuppressKeyPressSetter.Invoke(e, ResourceReader.ReadInt32(72816) <> 0)
            SlotHolder130.Execute(StringTable2.GetString(11733))
        End If
    End Sub

    ''' <summary>
    ''' Mirrors HandlePrimaryKeyPress for _invoiceIdTextBox, with its own resource key and flag
    ''' values.
    ''' </summary>
    Private Sub HandleSecondaryKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _invoiceIdTextBox.KeyPress
        If KeyCharCodeReader.Invoke(InstanceHolder023.Invoke(e)) = ResourceReader.ReadInt32(72820) Then
            KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(72824) <> 0)
            SlotHolder130.Execute(StringTable2.GetString(11733))
        Else
            KeyPressHandledSetter.Invoke(e, StringDateHelpers.IsWeekendDay(KeyCharCodeReader.Invoke(InstanceHolder023.Invoke(e))))
        End If
    End Sub

    ''' <summary>
    ''' Mirrors HandlePrimaryKeyDown for _invoiceIdTextBox, with its own resource key and flag
    ''' values.
    ''' </summary>
    Private Sub HandleSecondaryKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _invoiceIdTextBox.KeyDown
        If KeyCodeReader.Invoke(e) = ResourceReader.ReadInt32(72828) Then
            KeyHandledSetter.Invoke(e, ResourceReader.ReadInt32(72832) <> 0)
            SlotHolder130.Execute(StringTable2.GetString(11733))
        End If
    End Sub

    Private Sub HandleTextKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _bankRefTextBox.KeyPress
    End Sub

    ''' <summary>
    ''' The matching key is marked handled and triggers SlotHolder130. Every other key gets a
    ''' SuppressKeyPress flag from resources, which decides whether it reaches the box's empty
    ''' KeyPress handler.
    ''' </summary>
    Private Sub HandleNavigationKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _bankRefTextBox.KeyDown
        If KeyCodeReader.Invoke(e) = ResourceReader.ReadInt32(72836) Then
            KeyHandledSetter.Invoke(e, ResourceReader.ReadInt32(72840) <> 0)
            SlotHolder130.Execute(StringTable2.GetString(11733))
        Else
            SuppressKeyPressSetter.Invoke(e, ResourceReader.ReadInt32(72844) <> 0)
        End If
    End Sub

End Class
