Imports Support

Partial Public Class frmInvBillDetail
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The bill's invoice transaction type (Queries.InvTransType); 0 while none is set.
    ''' </summary>
    Friend InvoiceTypeID As Integer

    ''' <summary>
    ''' Fills the bill type lists with the kinds that SetPropertiesToUI looks up.
    ''' </summary>
    Private Sub LoadListOfValues()
        ddlInwardOutward.Items.Clear()
        ddlInwardOutward.Items.AddRange(New Object() {"Inward", "Outward", "Purchase Order", "Sales & Total Order"})
        ddlRefBillType.Items.Clear()
        ddlRefBillType.Items.AddRange(New Object() {"Purchase Order", "Sales & Total Order"})
    End Sub

    ''' <summary>
    ''' Resets the screen for a new bill. Each lookup box's Tag holds its record id, and the account
    ''' box gets the stored default id.
    ''' </summary>
    Private Sub SetPropertiesToUI()
        Dim ddl As ComboBox
        Dim intIndex1 As Integer
        Dim intIndex2 As Integer
        Dim intIndex3 As Integer
        Dim intIndex4 As Integer
        Dim ddl2 As ComboBox
        Dim intMyIndex1 As Integer
        Dim intMyIndex2 As Integer

        ddl = ddlInwardOutward
        intIndex1 = ddl.FindStringExact("Inward")
        intIndex2 = ddl.FindStringExact("Outward")
        intIndex3 = ddl.FindStringExact("Purchase Order")
        intIndex4 = ddl.FindStringExact("Sales & Total Order")
        ' An index of -1 leaves no bill type chosen.
        ddlInwardOutward.SelectedIndex = -1

        ddl2 = ddlRefBillType
        intMyIndex1 = ddl2.FindStringExact("Purchase Order")
        intMyIndex2 = ddl2.FindStringExact("Sales & Total Order")
        ddlRefBillType.SelectedIndex = -1

        txtParty.Tag = 0
        txtAgent.Tag = 0
        txtAccount.Tag = 0

        txtBillNumber.Text = ""
        txtRefBillNo.Text = ""

        BillDatePicker.Value = Today
        DueDatePicker.Value = Today
        dtpRefBillDate.Value = Today

        txtDueDays.Text = StringDateHelpers.FormatDayDifference(BillDatePicker.Value, DueDatePicker.Value)

        ' An empty stored remark leaves the remark box blank.
        If RecordStore.Product.Remarks <> "" Then
            RemarksTextBox.Text = RecordStore.Product.Remarks
        Else
            RemarksTextBox.Text = ""
        End If

        Dim dtmToday As Date = Today
        ' The due date is today plus DefaultDueDays, so 30 gives a date 30 days ahead.
        DueDatePicker.Value = dtmToday.AddDays(RecordStore.Product.DefaultDueDays)

        txtAccount.Text = DatabaseModule.GetRecordText(RecordStore.Product.DefaultAccountId)
        txtAccount.Tag = RecordStore.Product.DefaultAccountId
    End Sub
End Class
