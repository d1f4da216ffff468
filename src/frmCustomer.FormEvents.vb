' Event handlers for the customer form: key filters for the balance and numeric text fields, Enter
' handling for the customer grid and address box, and the load, show and refresh steps that bind
' and set up the customer grids. Each numeric filter lets backspace through and hands every other
' character code to a helper in StringDateHelpers, passing its result to
' ChangeKeyPressEventArguments. On Shown the form first runs the group dialog modally, and it
' reloads the group combo box only when DatabaseModule reports an open reader. Load binds the
' grouped customer view and adds its sum and count summaries, while Refresh rebinds the list and
' rebuilds its columns.
Imports BelriRia.CustomerDataProvider
Imports BelriRia.Config
Imports BelriRia.AppUtils
Imports BelriRia.BillDataProvider
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data
Imports DevExpress.Utils
Imports Support

Partial Public Class frmCustomer
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub txtPrevBalance_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPrevBalance.KeyPress
        If IsTextBoxEmpty(txtPrevBalance) Then
            ChangeKeyPressEventArguments(e, True)
        Else
            ChangeKeyPressEventArguments(e, False)
        End If
        ' This runs after the emptiness check, so the value passed here is the last one given for
        ' the key: False for backspace, otherwise IsWeekendDay's result for the character code.
        If Asc(e.KeyChar) = Asc(vbBack) Then
            ChangeKeyPressEventArguments(e, False)
        Else
            ChangeKeyPressEventArguments(e, StringDateHelpers.IsWeekendDay(Asc(e.KeyChar)))
        End If
    End Sub

    Private Sub grvCustomerList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The selected record loads first, and only then are the key arguments changed.
            LoadSelectedCustomer(sender, e)
            ChangeKeyEventArguments(e, True)
        End If
    End Sub

    ''' <summary>
    ''' Despite its name this handles Shown, so it runs when the form is first displayed. The
    ''' caption is set before the dialog opens, and ShowDialog blocks until the group form closes,
    ''' so the combo box is reloaded only afterwards.
    ''' </summary>
    Private Sub frmCustomer_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        DatabaseModule.Caption = "Customer Group"
        frmCustomerGroup = My.Forms.frmManageDetail
        frmCustomerGroup.ShowDialog()
        If DatabaseModule.IsReaderOpen Then
            Dim strCriteria As String
            ' Both branches reload cboGroup with the same resources. With _autoIdEnabled the text
            ' is cleared first, and the reloaded list is then searched with Resource.FieldID
            ' followed by the customer id, so an id of 12 appends "12" to the criteria.
            Select Case _autoIdEnabled
                Case True
                    cboGroup.Text = String.Empty
                    Re_LoadComboBox(_comboBoxData, cboGroup, Resource.UsingCustomerList, Resource.GroupRegion, Resource.FieldRegion)
                    strCriteria = Resource.FieldID & CStr(_customerId)
                    Call FindRecordByComboBox(_comboBoxData, cboGroup, strCriteria, Resource.GroupRegion)
                Case Else
                    Re_LoadComboBox(_comboBoxData, cboGroup, Resource.UsingCustomerList, Resource.GroupRegion, Resource.FieldRegion)
            End Select
        End If
    End Sub

    Private Sub txtAddress_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddress.KeyDown
        If e.KeyCode = Keys.Enter Then
            ChangeKeyEventArguments(e, True)
            ' After the Enter arguments are changed, a backspace keystroke is queued to the active
            ' control through SendKeys.
            SendKeys.Send(vbBack)
        End If
    End Sub

    Private Sub NumberField1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Backspace always passes False, and any other key passes the helper's result for its
        ' character code. The handlers below repeat this pattern and carry no Handles clause.
        If Asc(e.KeyChar) = Asc(vbBack) Then
            ChangeKeyPressEventArguments(e, False)
        Else
            ChangeKeyPressEventArguments(e, StringDateHelpers.IsWeekendDay(Asc(e.KeyChar)))
        End If
    End Sub

    Private Sub NumberField2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) = Asc(vbBack) Then
            ChangeKeyPressEventArguments(e, False)
        Else
            ChangeKeyPressEventArguments(e, StringDateHelpers.IsWeekendDay(Asc(e.KeyChar)))
        End If
    End Sub

    Private Sub NumberField3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) = Asc(vbBack) Then
            ChangeKeyPressEventArguments(e, False)
        Else
            ChangeKeyPressEventArguments(e, StringDateHelpers.IsWeekendDay(Asc(e.KeyChar)))
        End If
    End Sub

    Private Sub NumberField4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) = Asc(vbBack) Then
            ChangeKeyPressEventArguments(e, False)
        Else
            ChangeKeyPressEventArguments(e, StringDateHelpers.IsWeekendDay(Asc(e.KeyChar)))
        End If
    End Sub

    Private Sub SignedNumberField_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) = Asc(vbBack) Then
            ChangeKeyPressEventArguments(e, False)
        Else
            ' Unlike the other numeric handlers, this one asks IsSignedDigitCode instead of
            ' IsWeekendDay.
            ChangeKeyPressEventArguments(e, StringDateHelpers.IsSignedDigitCode(Asc(e.KeyChar)))
        End If
    End Sub

    Private Sub NumberField5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) = Asc(vbBack) Then
            ChangeKeyPressEventArguments(e, False)
        Else
            ChangeKeyPressEventArguments(e, StringDateHelpers.IsWeekendDay(Asc(e.KeyChar)))
        End If
    End Sub

    Private Sub NumberField6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) = Asc(vbBack) Then
            ChangeKeyPressEventArguments(e, False)
        Else
            ChangeKeyPressEventArguments(e, StringDateHelpers.IsWeekendDay(Asc(e.KeyChar)))
        End If
    End Sub

    Private Sub NumberField7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) = Asc(vbBack) Then
            ChangeKeyPressEventArguments(e, False)
        Else
            ChangeKeyPressEventArguments(e, StringDateHelpers.IsWeekendDay(Asc(e.KeyChar)))
        End If
    End Sub

    Private Sub frmCustomer_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' This rebinds to LoadCustomerList rather than the LoadCustomers call used on load.
        ' InitializeGridColumns follows the assignment, so it works on the columns of the newly
        ' bound list.
        grcCustomer.DataSource = LoadCustomerList(True, 0)
        InitializeGridColumns()
        Me.Refresh()
    End Sub

    Private Sub frmCustomer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The view is set up before binding, and the Balance and Name columns are looked up by
        ' field name only after the DataSource is assigned.
        InitializeGridView()
        grcCustomer.DataSource = LoadCustomers(True, 0)
        grvCustomerGroup.ExpandAllGroups()
        grvCustomerGroup.OptionsView.ShowFooter = True
        grvCustomerGroup.OptionsView.GroupFooterShowMode = GroupFooterShowMode.VisibleAlways

        Dim colBalance As New GridColumn
        colBalance = grvCustomerGroup.Columns("Balance")
        ' The footer sums Balance and formats it as n2, with group separators and two decimals, so
        ' 1234.5 shows as 1,234.50. The GroupSummary entry adds the same sum to each group.
        colBalance.SummaryItem.SummaryType = SummaryItemType.Sum
        colBalance.SummaryItem.DisplayFormat = "{0:n2}"
        colBalance.DisplayFormat.FormatType = FormatType.Numeric
        grvCustomerGroup.GroupSummary.Add(SummaryItemType.Sum, "Balance")

        Dim colName As New GridColumn
        colName = grvCustomerGroup.Columns("Name")
        ' Name gets a count in the footer and in each group, and its display format text comes
        ' from ItemText using the shown label key and resource file.
        colName.SummaryItem.SummaryType = SummaryItemType.Count
        colName.SummaryItem.DisplayFormat = ItemText("lblCountNumber", "System.Windows.Forms.Label.txt")
        grvCustomerGroup.GroupSummary.Add(SummaryItemType.Count, "Name")

        ' Edit and Delete start hidden when the form loads.
        btnEdit.Visible = False
        btnDelete.Visible = False
    End Sub

End Class
