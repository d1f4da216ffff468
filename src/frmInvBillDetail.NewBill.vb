' Resets the form's controls for a fresh entry: it clears both type drop-downs, the text boxes and
' their tags, sets every date to today, then fills remarks, due date, due days and account from
' the defaults in RecordStore.Product.
Imports Support

Partial Public Class frmInvBillDetail
    Inherits System.Windows.Forms.Form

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
        ' An index of -1 leaves the list with nothing selected, so a type must be chosen again.
        ddlInwardOutward.SelectedIndex = -1

        ddl2 = ddlRefBillType
        intMyIndex1 = ddl2.FindStringExact("Purchase Order")
        intMyIndex2 = ddl2.FindStringExact("Sales & Total Order")
        ddlRefBillType.SelectedIndex = -1

        ' The tags are reset to 0, and txtAccount's tag is replaced below by the default account
        ' id.
        txtParty.Tag = 0
        txtAgent.Tag = 0
        txtAccount.Tag = 0

        txtBillNo.Text = ""
        txtRefBillNo.Text = ""

        dtpBillDate.Value = Today
        dtpDueDate.Value = Today
        dtpRefBillDate.Value = Today

        If RecordStore.Product.DefaultRemarks <> "" Then
            txtRemarks.Text = RecordStore.Product.DefaultRemarks
        Else
            txtRemarks.Text = ""
        End If

        Dim dtmToday As Date = Today
        ' For example, a DefaultDueDays of 30 puts the due date 30 days after today, overwriting
        ' the value set above.
        dtpDueDate.Value = dtmToday.AddDays(RecordStore.Product.DefaultDueDays)
        ' The bill date is also today, so this difference reflects DefaultDueDays.
        txtDueDays.Text = StringDateHelpers.FormatDayDifference(dtpBillDate.Value, dtpDueDate.Value)

        ' The text and the tag both come from the same default id, so the shown account and the
        ' stored id match.
        txtAccount.Text = DatabaseModule.GetRecordText(RecordStore.Product.DefaultAccountId)
        txtAccount.Tag = RecordStore.Product.DefaultAccountId
    End Sub
End Class
