' Fills the invoice form's controls with the starting values for a new invoice. Totals and party
' fields are cleared, the next invoice number is shown, and the drop-down lists are filled.
' Default customer, pay term, currency, place of supply, transport mode, texts, due date, bank and
' reverse-charge flag come from RecordStore.Product once LoadSettings has run.
Imports System.Drawing.Printing

Imports Support

Partial Public Class frmInvoiceDetail
    Inherits Form

    ''' <summary>
    ''' Appends list items without clearing them first, so each list gains its entries again on
    ''' every call.
    ''' </summary>
    Private Sub LoadInvoiceDetail3()
        _netTotalTextBox.Text = StringTable2.GetString(10638)
        _discountTextBox.Text = StringTable2.GetString(10638)
        _vatRateTextBox.Text = StringTable2.GetString(12928)
        _vatTextBox.Text = StringTable2.GetString(10638)
        txtRoundOff.Text = StringTable2.GetString(10638)
        _grandTotalTextBox.Text = StringTable2.GetString(10638)
        _customerTaxIdTextBox.Text = ""
        txtPANNo.Text = ""
        txtBuyersOdrNo.Text = ""
        txtDispatchDocNo.Text = ""
        txtDeliveryNoteNo.Text = ""
        txtDestination.Text = ""
        txtdispatchedThrough.Text = ""
        txtOtherReference.Text = ""
        ' Runs before any RecordStore.Product default is read below.
        LoadSettings()
        _invoiceIdTextBox.Text = CStr(RecordStore.Product.NextInvoiceNo)
        ' The customer list must be filled before SelectedValue is set, because SelectedValue can
        ' only pick a value that is already among the loaded items.
        ComboBoxLoader.Invoke(_comboBoxData, cbCustomers, StringTable2.GetString(14205), StringTable2.GetString(14220), StringTable2.GetString(14237))
        cbCustomers.SelectedValue = RecordStore.Product.DefaultCustomerId
        With cbPayTerm.Items
            .Add("")
            .Add(StringTable2.GetString(14250))
            .Add(StringTable2.GetString(14263))
            .Add(StringTable2.GetString(14272))
            .Add(StringTable2.GetString(14287))
        End With
        cbPayTerm.Text = RecordStore.Product.DefaultPayTerm
        With cbCurrency.Items
            .Add(StringTable2.GetString(14308))
            .Add(StringTable2.GetString(14329))
            .Add(StringTable2.GetString(14348))
            .Add(StringTable2.GetString(14369))
        End With
        cbCurrency.Text = RecordStore.Product.DefaultCurrency
        With cbTransportMode.Items
            .Add(StringTable2.GetString(61469))
            .Add(StringTable2.GetString(61510))
            .Add(StringTable2.GetString(61573))
            .Add(StringTable2.GetString(61620))
            .Add(StringTable2.GetString(61685))
            .Add(StringTable2.GetString(61758))
        End With
        With cbPlaceOfSupply.Items
            .Add(StringTable2.GetString(61831))
            .Add(StringTable2.GetString(61868))
            .Add(StringTable2.GetString(61895))
            .Add(StringTable2.GetString(61924))
            .Add(StringTable2.GetString(61947))
            .Add(StringTable2.GetString(62000))
            .Add(StringTable2.GetString(62047))
            .Add(StringTable2.GetString(62108))
            .Add(StringTable2.GetString(62131))
            .Add(StringTable2.GetString(62176))
            .Add(StringTable2.GetString(62239))
        End With
        ' Tag holds a copy of the default that was applied, kept apart from Text, which the user
        ' can edit.
        cbPlaceOfSupply.Text = RecordStore.Product.DefaultPlaceOfSupply
        cbPlaceOfSupply.Tag = RecordStore.Product.DefaultPlaceOfSupply
        cbTransportMode.Text = RecordStore.Product.DefaultTransportMode
        cbTransportMode.Tag = RecordStore.Product.DefaultTransportMode
        txtCode.Tag = txtCode.Text
        ' These Tags take integer values read from ResourceReader, and txtBank.Tag is replaced
        ' further down by the default bank id.
        txtLedger.Tag = ResourceReader.ReadInt32(64544)
        _employeeNameTextBox.Tag = ResourceReader.ReadInt32(64548)
        txtBank.Tag = ResourceReader.ReadInt32(64552)
        txtBankAccountNo.Text = RecordStore.Product.BankAccount
        txtTermsOfDelivery.Text = RecordStore.Product.DefaultTermsOfDelivery
        ' In VB, a Nothing string compares equal to "", so a missing default falls into the Else
        ' branch and leaves the field empty.
        If RecordStore.Product.DefaultNotes <> "" Then
            _remarkTextBox.Text = "" & RecordStore.Product.DefaultNotes
        Else
            _remarkTextBox.Text = ""
        End If
        If RecordStore.Product.DefaultDeclaration <> "" Then
            txtDeclaration.Text = "" & RecordStore.Product.DefaultDeclaration
        Else
            txtDeclaration.Text = ""
        End If
        If RecordStore.Product.DefaultTerms <> "" Then
            _conditionTextBox.Text = "" & RecordStore.Product.DefaultTerms
        Else
            _conditionTextBox.Text = ""
        End If
        If RecordStore.Product.DefaultFooterText <> "" Then
            txtFooter.Text = RecordStore.Product.DefaultFooterText
        Else
            txtFooter.Text = ""
        End If
        With cbDispatchMode.Items
            .Add("")
            .Add(StringTable2.GetString(109966))
            .Add(StringTable2.GetString(46005))
            .Add(StringTable2.GetString(110011))
        End With
        ' The due date counts from today, not from the invoice date picker. For example, 30 credit
        ' days gives a date 30 days from today.
        _dateDuePicker.Value = Today.AddDays(RecordStore.Product.DefaultCreditDays)
        ' Both pickers' Text values are parsed with CDate under the current culture, and the
        ' difference between them is shown as the due-days label.
        lblDueDays.Text = StringDateHelpers.FormatDayDifference(CDate(_dateInvoicePicker.Text), CDate(_dateDuePicker.Text))
        ' The bank name is looked up from the default bank id, and the next line stores that id in
        ' Tag, replacing the value set earlier.
        txtBank.Text = GetRecordText(RecordStore.Product.DefaultBankId)
        txtBank.Tag = RecordStore.Product.DefaultBankId
        chkReverseCharge.Checked = RecordStore.Product.DefaultReverseCharge
    End Sub

End Class
