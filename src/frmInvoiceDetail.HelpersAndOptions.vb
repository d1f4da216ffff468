' Holds helper routines and event handlers for the invoice detail form. They pick a print
' template, build a description string and the next invoice number from database settings, and
' react to the option check boxes, the print format list, the employee lookup and Enter key
' presses. Several handlers store a setting through _dataBase.SetData with prcInsertSetting and
' then call RecalculateTotals. BuildSummaryText overwrites the shared DatabaseModule.SqlText
' before each query it runs. The employee lookup passes its result back through
' DatabaseModule.UserName.
Imports Support

Partial Public Class frmInvoiceDetail
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The customer combo is checked before the mode combo, so a customer-level template wins. When
    ''' neither reports a template, the result is ClsEnum.English.
    ''' </summary>
    Public Function CheckPaperTemplate() As Byte
        If clsSettings.GetTemplateType_New(_cmbCustomer) = True Then
            Return clsSettings.GetTemplateType_Old(_cmbCustomer)
        ElseIf clsSettings.GetTemplateType_New(_modeComboBox) = True Then
            Return clsSettings.GetTemplateType_Old(_modeComboBox)
        End If
        Return ClsEnum.English
    End Function

    ''' <summary>
    ''' The result is built from the Tag of each cell in the first grid row. Each tag loses its last
    ''' character and gets a trailing ";". For example, a tag "Gold," becomes "Gold;".
    ''' </summary>
    Public Function SaveDescription() As String
        SaveDescription = ""
        ' With 10 columns the loop runs i from 0 to 4, so five fields are written.
        For i As Byte = 0 To _dataGridView.Columns.Count - 6
            If i = 4 And _dataGridView.Columns.Count = 10 Then
                ' Column 4 of a 10-column grid is wrapped in parentheses, so a tag "12," becomes
                ' "(12);".
                SaveDescription = SaveDescription + "(" + Mid(_dataGridView.Rows(0).Cells(i).Tag, 1, _dataGridView.Rows(0).Cells(i).Tag.Length - 1) + ")" + ";"
            ElseIf i = 5 And _dataGridView.Columns.Count = 10 Then
                Try
                    Dim TempDate As DateTime = Convert.ToDateTime(_dataGridView.Rows(0).Cells(5).Tag)
                    ' The date is written as day, abbreviated month and four-digit year, separated
                    ' by spaces rather than dashes.
                    SaveDescription = SaveDescription + "(" + TempDate.ToString("dd-MMM-yyyy").Replace("-", " ") + ")" + ";"
                Catch
                    ' When the tag is not a date, only ";" is appended, so the fields after it
                    ' keep their positions.
                    SaveDescription = SaveDescription + ";"
                End Try
            Else
                SaveDescription = SaveDescription + Mid(_dataGridView.Rows(0).Cells(i).Tag, 1, _dataGridView.Rows(0).Cells(i).Tag.Length - 1) + ";"
            End If
        Next
    End Function
    ''' <summary>
    ''' Reads the numbering settings for the current company from the first row of the returned
    ''' table. Column 1 turns the prefix on, column 2 turns the two-digit year on, and the length of
    ''' column 3's text sets how many digits the number has.
    ''' </summary>
    Private Function BuildSummaryText() As String
        DatabaseModule.SqlText = Resources.InvoiceNumberQuery() & CStr(RecordStore.Defaults.CompanyId)
        Dim bytLength As Byte
        Dim strPrefix, strFirstValue, strYear As String
        Dim dt As DataTable = _dataBase.SetupFormat(DatabaseModule.SqlText, Resources.ItemCode(), Resources.Quantity(), Resources.Weight(), Resources.Purity())
        strFirstValue = CStr(dt.Rows(0)(0))
        strPrefix = ""
        Dim intYear As Integer
        If CBool(dt.Rows(0)(1)) Then strPrefix = Resources.InvoicePrefix()
        strYear = ""
        If CBool(dt.Rows(0)(2)) Then
            ' A year ending in 7 becomes 107, and its last two characters give "07". This keeps
            ' the leading zero.
            intYear = CInt(Strings.Right(Format(Now, Resources.YearFormat()), 2))
            If intYear < 10 Then intYear = intYear + 100
            strYear = Strings.Right(CStr(intYear), 2)
        End If
        bytLength = Len(CStr(dt.Rows(0)(3)))
        ' SqlText is reused here, so the settings query above must already have run.
        DatabaseModule.SqlText = Resources.NextInvoiceNoQuery()
        ' The next number is appended to the padding string and cut to bytLength characters from
        ' the right. With a length of 4 and a next number of 37, the result ends in the padding's
        ' characters followed by "37".
        Return strPrefix & strYear & Strings.Right(Resources.ZeroPadding() & CStr(_dataBase.ExecuteScalarSQL(DatabaseModule.SqlText)), bytLength)
    End Function

    Private Function GetStatusCode() As Byte
        ' The setting is converted with Convert.ToBoolean before choosing between the two codes.
        If (Convert.ToBoolean(clsSettings.ShowCustomerName)) Then
            Return 25
        Else
            Return 20
        End If
    End Function

    Private Function FindRecordId(ByVal intDays As Integer) As Integer
        ' A day count of zero returns 0 without touching the database. Any other value returns the
        ' scalar from the GetDueDate query, converted with CInt.
        If intDays = 0 Or IsNothing(intDays) Then
            Return 0
        Else
            Return CInt(_dataBase.ExecuteScalarSQL(Resources.GetDueDate()))
        End If
    End Function
    Private Function GetCheckBoxFlag(ByRef ctl As CheckBox) As Byte
        If ctl.Checked Then
            Return ClsEnum.Yes
        Else
            Return ClsEnum.No
        End If
    End Function


#Region "Form Events"
    Private Sub HandleCloseClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _closeButton.Click
        Me.Close()
    End Sub


    Private Sub HandleCheckChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbOrientation.CheckedChanged
        If cbOrientation.Checked = True Then
            ' The orientation setting is stored on every toggle, in both directions, before the
            ' totals are recalculated.
            _dataBase.SetData(Resources.prcInsertSetting(), GetParameters("Setting", clsSettings.Orientation, ClsEnum.Yes))
        Else
            _dataBase.SetData(Resources.prcInsertSetting(), GetParameters("Setting", clsSettings.Orientation, ClsEnum.No))
        End If
        RecalculateTotals()
    End Sub

    Private Sub HandleStatusChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbShowStatus.CheckedChanged
        If cbShowStatus.Checked Then
            ' The status and status date columns are always shown or hidden together.
            _dataGridView.Columns(Resources.StatusColumn()).Visible = True
            _dataGridView.Columns(Resources.StatusDateColumn()).Visible = True
        Else
            _dataGridView.Columns(Resources.StatusColumn()).Visible = False
            _dataGridView.Columns(Resources.StatusDateColumn()).Visible = False
        End If
        RecalculateTotals()
    End Sub


    Private Sub HandleKeyDown3(ByVal sender As Object, ByVal e As KeyEventArgs) Handles _postCodeTextBox.KeyDown
        ' Only Enter passes ClsEnum.Yes to KeyPressOver and plays the Enter sound. Every other key
        ' passes ClsEnum.No.
        If e.KeyCode = ClsEnum.Enter Then
            KeyPressOver(e, ClsEnum.Yes)
            PlaySound(Configurations.KeyEnter)
        Else
            KeyPressOver(e, ClsEnum.No)
        End If
    End Sub

    Private Sub HandleSelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _printFormatComboBox.SelectedIndexChanged
        Select Case CheckPaperTemplate()
            Case ClsEnum.English, ClsEnum.Arabic, ClsEnum.FrenchNoTax
                ' These three templates turn off ShowImages, and ArabicWithTax turns off
                ' ShowImage. For any other template nothing is stored, but the totals are still
                ' recalculated.
                _dataBase.SetData(Resources.prcInsertSetting(), GetParameters(clsSettings.Images, clsSettings.ShowImages, ClsEnum.No))
            Case ClsEnum.ArabicWithTax
                _dataBase.SetData(Resources.prcInsertSetting(), GetParameters(clsSettings.Images, clsSettings.ShowImage, ClsEnum.No))
        End Select
        RecalculateTotals()
    End Sub

    Private Sub HandleEmployeeLookup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _employeeButton.Click
        ' After the dialog, any non-blank name in DatabaseModule.UserName goes on the invoice.
        ' Clearing it first stops an earlier value from counting as a new choice.
        DatabaseModule.UserName = ""
        ' The flag is set before the dialog opens so frmEmployee can see it while it is shown.
        AppFlags.IsSelectionMode = True
        Dim frm As New frmEmployee
        frm.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        frm.Dispose()
        If Len(DatabaseModule.UserName) > 0 Or Trim(DatabaseModule.UserName) <> "" Then
            LoadInvoice(DatabaseModule.UserName)
        End If
        ' Clearing the name again keeps this choice from being read later as a new selection.
        DatabaseModule.UserName = ""
    End Sub

    ''' <summary>
    ''' Puts the employee chosen in the employee lookup on the invoice, as the saved invoice's
    ''' employee is shown: the name in the employee box and kept as its tag.
    ''' </summary>
    Private Sub LoadInvoice(ByVal employeeName As String)
        _employeeNameTextBox.Text = employeeName
        ' The tag keeps its own copy of the name shown in the box.
        _employeeNameTextBox.Tag = _employeeNameTextBox.Text
    End Sub


    Private Sub HandleQuantityKeyPress2(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtAmountPaid.KeyPress
        ' Character code 13 is a carriage return, which the Enter key sends.
        If Asc(e.KeyChar) = 13 Then
            KeyPressOver(e, ClsEnum.Yes)
            PlaySound(Configurations.KeyEnter)
        Else
            KeyPressOver(e, ClsEnum.No)
        End If
    End Sub
    ''' <summary>
    ''' Same Enter handling as the amount paid box.
    ''' </summary>
    Private Sub HandlePriceKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtAdvancePaid.KeyPress
        If Asc(e.KeyChar) = 13 Then
            KeyPressOver(e, ClsEnum.Yes)
            PlaySound(Configurations.KeyEnter)
        Else
            KeyPressOver(e, ClsEnum.No)
        End If
    End Sub
    ''' <summary>
    ''' Same Enter handling as the amount paid box.
    ''' </summary>
    Private Sub HandleDiscountKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtAdjustment.KeyPress
        If Asc(e.KeyChar) = 13 Then
            KeyPressOver(e, ClsEnum.Yes)
            PlaySound(Configurations.KeyEnter)
        Else
            KeyPressOver(e, ClsEnum.No)
        End If
    End Sub

    ''' <summary>
    ''' Same Enter handling as the amount paid box.
    ''' </summary>
    Private Sub HandleTaxKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtOtherTaxAmount.KeyPress
        If Asc(e.KeyChar) = 13 Then
            KeyPressOver(e, ClsEnum.Yes)
            PlaySound(Configurations.KeyEnter)
        Else
            KeyPressOver(e, ClsEnum.No)
        End If


    End Sub
    ''' <summary>
    ''' Same Enter handling, applied to the grand total box.
    ''' </summary>
    Private Sub HandleTotalKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles _grandTotalTextBox.KeyPress
        If Asc(e.KeyChar) = 13 Then
            KeyPressOver(e, ClsEnum.Yes)
            PlaySound(Configurations.KeyEnter)
        Else
            KeyPressOver(e, ClsEnum.No)
        End If
    End Sub
#End Region
End Class
