' Checks the party, consigner/consignee and bill number on the billing form, then renders the
' arInvBillA4 report into the arvBill viewer and switches to the preview tab. The print handler
' first checks the station and consignee tags and the party name against the database and rebuilds
' the bill detail. It then calls the save handler to draw the preview, so that handler's checks
' run a second time.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports System.Data.SqlClient
Imports ActiveReports.Document
Imports DevExpress.XtraPrinting
Imports Support
Partial Public Class frmInvBillDetail
    Inherits System.Windows.Forms.Form

    Private Sub OnSaveBill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton.Click

        ' Bill numbers above 730000 end the handler with no message and no preview: "730001"
        ' renders nothing, while "730000" goes on to the checks. Val reads only the leading
        ' digits, so "12A" counts as 12.
        If Val(txtBillNO1.Text) > 730000 Then

        ElseIf (txtCustomerName1.Text = "" Or IsNothing(txtCustomerName1.Text) Or Len(txtCustomerName1.Text) = 0) Then
            MessageBox.Show("Select Party Correctly", "Billing", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtCustomerName1.Focus()
        ElseIf (txtCustomerName2.Text = "" Or IsNothing(txtCustomerName2.Text) Or Len(txtCustomerName2.Text) = 0) Then
            MessageBox.Show("Select Consigner/Consignee correctly", "Billing", MessageBoxButtons.OK, MessageBoxIcon.Information)
            cmbPartyName2.Focus()
        ElseIf txtBillNO1.TextLength = 0 Then
            MessageBox.Show("Select Party correctly", "Billing", MessageBoxButtons.OK, MessageBoxIcon.Information)
            cmbBillType.Focus()
        Else
            Try
                txtRemarks.Text = Replace(Trim(txtRemarks.Text), "", "")
                ' A blank copies box or the first print type gives one report. Any other case runs
                ' two separate reports so the preview holds an original followed by a copy.
                If (Trim(txtCopies.Text) = "" Or cmbPrintType.SelectedIndex = 0) Then
                    Dim DD As arInvBillA4
                    DD = New arInvBillA4
                    DD.Run()
                    arvBill.Document = DD.Document
                    arvBill.ReportViewer.Zoom = 1.0F
                Else
                    Dim DDOriginal As arInvBillA4
                    DDOriginal = New arInvBillA4
                    DDOriginal.Run()
                    Dim DDCopy As arInvBillA4
                    DDCopy = New arInvBillA4
                    DDCopy.Run()
                    ' Every page of the copy is appended after the original's last page, so the
                    ' preview shows the whole original followed by the whole copy.
                    For i As Integer = 0 To DDCopy.Document.Pages.Count - 1
                        DDOriginal.Document.Pages.Add(DDCopy.Document.Pages(i))
                    Next
                    arvBill.Document = DDOriginal.Document
                    arvBill.ReportViewer.Zoom = 1.0F
                End If

            Catch ex As Exception
                If Strings.Left(ex.Message, 20) = "" Then
                    MessageBox.Show("", "")
                Else
                    MessageBox.Show(ex.Message, "Billing", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End Try
            ' This runs after the Try block in every case, so the preview tab is shown even when
            ' rendering failed and the viewer may still hold its previous document.
            tabBill.SelectedTab = tabPreview
        End If

    End Sub
    Private Sub OnReprocessBill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintButton.Click
        Dim CUSQUERY As String
        If (txtCustomerName1.Text = "" Or IsNothing(txtCustomerName1.Text) Or Len(txtCustomerName1.Text) = 0) Then
            MessageBox.Show("Select Party Correctly", "Billing", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtCustomerName1.Focus()
        ElseIf (txtCustomerName2.Text = "" Or IsNothing(txtCustomerName2.Text) Or Len(txtCustomerName2.Text) = 0) Then
            MessageBox.Show("Select Consigner/Consignee correctly", "Billing", MessageBoxButtons.OK, MessageBoxIcon.Information)
            cmbPartyName2.Focus()
        ElseIf txtBillNO1.TextLength = 0 Then
            MessageBox.Show("Select Party correctly", "Billing", MessageBoxButtons.OK, MessageBoxIcon.Information)
            cmbBillType.Focus()
        Else
            ' Each tag is checked with a record count, and a count of zero resets that tag to 0
            ' before the bill detail is built.
            CUSQUERY = "" & Val(cmbStation.Tag)
            If _database.RecordCount(CUSQUERY) = 0 Then cmbStation.Tag = 0
            CUSQUERY = "" & Val(txtCustomerName2.Tag)
            If _database.RecordCount(CUSQUERY) = 0 Then txtCustomerName2.Tag = 0

            ' This runs only when the typed party name differs, ignoring case, from the name kept
            ' in the tag.
            If UCase(txtCustomerName1.Text) <> UCase(txtCustomerName1.Tag) Then
                ' Single quotes in the typed name are doubled so it can sit inside a SQL string
                ' literal.
                DatabaseModule.SqlText = "" & Replace(Trim(txtCustomerName1.Text), "'", "''") & ""
                If _database.ExecuteCount(DatabaseModule.SqlText) > 0 Then
                    ' A matching count is accepted only when the update-party box is both enabled
                    ' and checked. Otherwise the name is shown and the handler exits before any
                    ' bill detail is built.
                    If chkUpdateParty.Enabled AndAlso chkUpdateParty.Checked Then
                        Call BuildDocumentNumber()
                    Else
                        MessageBox.Show("" & Trim(txtCustomerName1.Text) & "", "Billing", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        txtCustomerName1.Focus()
                        Exit Sub
                    End If
                End If
            End If

            Call BuildBillDetail()
            tabBill.SelectedTab = tabPreview
            ' Reuses the save handler to render the preview. That handler repeats the checks and
            ' renders nothing for bill numbers above 730000.
            Call OnSaveBill_Click(sender, e)
        End If
    End Sub


End Class
