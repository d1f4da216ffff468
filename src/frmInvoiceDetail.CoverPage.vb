' Handles input and report display for the invoice detail window. Enter in text boxes and date
' pickers becomes a Tab so focus moves on, and two fields also filter keystrokes through
' StringDateHelpers. The print button, the cover tab, a print button and a toolbar combo box each
' build a new arCoverPage, run it and show its Document in _viewerOne. The print path first checks
' the invoice id and a limit field, and sends the user back to the data tab if either fails.
' ConfigureComboBoxes adds a two-item combo box to the viewer toolbar, and its selection sets
' AppFlags.IsCurrency and redraws the page.
Imports System.Text
Imports Support

Partial Public Class frmInvoiceDetail
    Inherits System.Windows.Forms.Form

    Private Sub FilterAmountKeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtInsurance.KeyPress
        ' Asc of the typed character is compared with Keys.Enter (code 13); Enter is swallowed and
        ' replaced by a Tab, and any other character is dropped when IsWeekendDay returns true for
        ' its code.
        If Asc(e.KeyChar) = Keys.Enter Then
            e.Handled = Not e.Handled
            SendKeys.Send("{TAB}")
        Else
            e.Handled = StringDateHelpers.IsWeekendDay(Asc(e.KeyChar))
        End If
    End Sub
    Private Sub PrintInvoiceClicked(ByVal sender As Object, ByVal e As EventArgs) Handles _previewButton.Click

        ' VB Or evaluates every operand, so CheckAddProjectItem and Val both run even when the
        ' text is empty; any one true operand rejects the id.
        Dim result As Boolean = _invoiceIdTextBox.Text = "" Or GlobalHelper.CheckAddProjectItem(_invoiceIdTextBox.Text) Or Val(_invoiceIdTextBox.Text) = ResourceReader.ReadInt32(73120)

        If result Then

            MessageBox.Show("Invalid value", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The failure path returns to the data tab and focuses the customer name box, not the
            ' invoice id box.
            _invoiceTabs.SelectedTab = _dataTabItem
            _customerNameTextBox.Focus()

        Else

            ' Reached only when the id passed; the value from RowCountReader.GetLimit is rejected
            ' when it equals the stored number.
            result = RowCountReader.GetLimit(txtCreditLimit) = ResourceReader.ReadInt32(73132)
            If result Then
                MessageBox.Show("Invalid value", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtCreditTerm.Focus()
            Else
                ' An exception from building, running or showing the report lands in the Catch,
                ' and the switch to the print tab only happens after every earlier step succeeded.
                Try
                    Dim TotalPage As New arCoverPage()
                    TotalPage.Run()
                    _viewerOne.ReportViewer.Zoom = ResourceReader.ReadSingle(73144)
                    _viewerOne.Document = TotalPage.Document
                    _invoiceTabs.SelectedTab = _printTabItem

                Catch ex As Exception
                    ' result is true when the prefix match on the message agrees with the flag
                    ' read from resources; that case shows a stored text with the exception
                    ' message as the caption.
                    result = (Strings.Left(ex.Message, ResourceReader.ReadInt32(73148)) = StringTable2.GetString(92816)) = (ResourceReader.ReadInt32(73160) <> 0)
                    If result Then
                        MessageBox.Show(StringTable2.GetString(130483), ex.Message)
                    Else
                        MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End Try
            End If
        End If
    End Sub
    Private Sub ConfigureComboBoxes()
        Dim pnInvNo As New ComboBox()
        Dim avobe As New DataDynamics.ActiveReports.Toolbar.PlaceHolder()
        ' toolbar and avobe refer to the same placeholder, as combo and pnInvNo later refer to the
        ' same combo box.
        Dim toolbar As DataDynamics.ActiveReports.Toolbar.PlaceHolder = avobe
        toolbar.Size = New Size(200, 30)
        pnInvNo.DropDownStyle = ComboBoxStyle.DropDown
        ' The handler is attached before SelectedIndex is set, so moving from the initial -1 to a
        ' valid index raises SelectedIndexChanged and renders the cover page once during setup.
        AddHandler pnInvNo.SelectedIndexChanged, New EventHandler(AddressOf OnCoverTypeChanged)
        pnInvNo.Items.Add(StringTable2.GetString(130789))
        pnInvNo.Items.Add(StringTable2.GetString(130822))
        pnInvNo.SelectedIndex = ResourceReader.ReadInt32(73184)
        Dim combo As ComboBox = pnInvNo
        Dim comboSize As Size = New Size(200, 30)
        combo.Size = comboSize
        avobe.Control.Controls.Add(pnInvNo)
        avobe.Id = ResourceReader.ReadInt32(73196)
        ' Each Insert shifts the tools after its index, so the order of these two calls decides
        ' where the placeholder and separator end up.
        _viewerOne.Toolbar.Tools.Insert(ResourceReader.ReadInt32(73200), avobe)
        _viewerOne.Toolbar.Tools.Insert(ResourceReader.ReadInt32(73204), New DataDynamics.ActiveReports.Toolbar.Separator())
    End Sub
    ''' <summary>
    ''' Only Enter is intercepted here; every other key reaches the text box unchanged.
    ''' </summary>
    Private Sub FilterQuantityKeyPress2(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtOtherDeduction.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            e.Handled = Not e.Handled
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub FilterPriceKeyPress2(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtWithholdingAmount.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            e.Handled = Not e.Handled
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub FilterDiscountKeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtStampDuty.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            e.Handled = Not e.Handled
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub PreviewCoverPage(ByVal sender As Object, ByVal e As EventArgs) Handles _coverTabItem.Click
        ' AppFlags.IsCurrency is set before the new arCoverPage is constructed and run, and its
        ' Document then replaces what _viewerOne showed.
        AppFlags.IsCurrency = ResourceReader.ReadInt32(73208)
        Dim TotalPage As New arCoverPage()
        TotalPage.Run()
        _viewerOne.ReportViewer.Zoom = ResourceReader.ReadSingle(73212)
        _viewerOne.Document = TotalPage.Document
    End Sub
    Private Sub PrintCoverPage(sender As Object, e As EventArgs) Handles _printCoverPageButton.Click
        AppFlags.IsCurrency = ResourceReader.ReadInt32(73216)
        Dim TotalPage As New arCoverPage()
        TotalPage.Run()
        _viewerOne.ReportViewer.Zoom = ResourceReader.ReadSingle(73220)
        _viewerOne.Document = TotalPage.Document
    End Sub

    Private Sub OnCoverTypeChanged(sender As Object, e As EventArgs)
        Dim cbp As ComboBox = CType(sender, ComboBox)
        ' Cases 0 and 1 match the two items added in ConfigureComboBoxes; any other index, such as
        ' -1, leaves the viewer as it was.
        Select Case cbp.SelectedIndex
            Case 0
                AppFlags.IsCurrency = ResourceReader.ReadInt32(73224)
                Dim TotalPage As New arCoverPage()
                TotalPage.Run()
                _viewerOne.ReportViewer.Zoom = ResourceReader.ReadSingle(73228)
                _viewerOne.Document = TotalPage.Document
            Case 1
                AppFlags.IsCurrency = ResourceReader.ReadInt32(73232)
                Dim TotalPage As New arCoverPage()
                TotalPage.Run()
                _viewerOne.ReportViewer.Zoom = ResourceReader.ReadSingle(73236)
                _viewerOne.Document = TotalPage.Document
        End Select
    End Sub

    Private Sub FilterTaxKeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtSecondTax.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            e.Handled = Not e.Handled
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub FilterRateKeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles _vatRateTextBox.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            e.Handled = Not e.Handled
            SendKeys.Send("{TAB}")
        Else
            ' A true result from IsSignedDigitCode blocks the character, so only codes for which
            ' the helper returns false reach the box.
            e.Handled = StringDateHelpers.IsSignedDigitCode(Asc(e.KeyChar))
        End If
    End Sub
    Private Sub FilterCodeKeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtCode.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            e.Handled = Not e.Handled
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub MoveNextOnEnterKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _dateInvoicePicker.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Suppressing the key press keeps the picker from handling Enter itself before
            ' SendKeys moves focus.
            e.SuppressKeyPress = Not e.SuppressKeyPress
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub SyncCheckedState(sender As Object, e As System.EventArgs) Handles chkSource.CheckedChanged
        ' One-way mirror: chkTarget follows chkSource, but changing chkTarget does not affect
        ' chkSource here.
        If chkSource.Checked Then
            chkTarget.Checked = True
        Else
            chkTarget.Checked = False
        End If
    End Sub
    Private Sub MoveNextOnDueDateKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _dateDuePicker.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = Not e.SuppressKeyPress
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub MoveNextOnPaidDateKeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles _datePaidPicker.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = Not e.SuppressKeyPress
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub CaptureDialogResult(sender As Object, e As System.EventArgs) Handles _paperFormButton.Click
        ' ShowDialog blocks until the preview dialog closes.
        ' That dialog is the print margin window, which rebuilds this window's receipt preview.
        ReportContext.ActiveDocument.Instance = My.Forms.frmSetMargin
        ' The same default instance stored in ReportContext just before is the one shown modally,
        ' so the code after this call runs only once it closes.
        ReportContext.ActiveDocument.Instance.ShowDialog()
    End Sub
End Class
