' Prints the receipt for the invoice shown on this form when the Print button is clicked. The
' handler first refuses to print unless a receipt number exists, the payment was not made online,
' the user holds the print right for the invoice type, and the receipt number starts with the
' receipt prefix. It then registers the form as the current report document. Next it picks one
' report class from the paper size and copy layout in the active document settings and hands the
' form to that report's RptSet. A size and layout pair with no matching case prints nothing and
' shows nothing.
Imports Support

Partial Public Class frmInvoiceDetail
    Inherits Form

    ''' <summary>
    ''' Returns nothing: the handler either exits early, possibly after a message box, or builds one
    ''' report object and gives it this form.
    ''' </summary>
    Private Sub OnPrintInvoiceClick(sender As System.Object,
                           e As System.EventArgs) Handles PrintButton.Click
#Region "Form Validation"
        ' VB's Or evaluates every operand, and IIf evaluates both permission flags, so all four
        ' checks run on each click. IIf picks the proforma flag when InvoiceType equals the
        ' proforma type and the receipt flag otherwise.
        If mstrReceiptNo = "" Or
           IsPaidOnline = "Y" Or
           Not IIf(InvoiceType = giProformaInvoiceType, mblnIsProformaPrintAllowed, mblnIsReceiptPrintAllowed) Or
           Strings.Left(mstrReceiptNo, 2) <> gstrRcModifier Then
            ' Messages are ranked: the online-payment message wins when both it and the prefix
            ' check fail, and a failure of only the permission check exits with no message at all.
            If IsPaidOnline = "Y" Then
                MessageBox.Show(gcV2.MessageText(92668, gstrNoRights, vbCritical, True), _
                                gcV2.MessageText(3923, "Receipt"), MessageBoxButtons.OK, _
                                MessageBoxIcon.Exclamation)
            ElseIf Strings.Left(mstrReceiptNo, 2) <> gstrRcModifier Then
                MessageBox.Show(gcV2.MessageText(20708, gstrNoRights, vbCritical, True), _
                                gcV2.MessageText(3688, "Error"), MessageBoxButtons.OK, _
                                MessageBoxIcon.Stop)
            End If
                ' Leaves before the active document is set, so a refused print does not change
                ' ReportContext here.
                Exit Sub
        End If
#End Region
        ' Set ahead of every branch, so it holds even when no report case below matches.
        ReportContext.ActiveDocument.Current = Me

        ' A zero or negative receipt copy count is raised to one.
        If giReceiptInvoiceCopies < 1 Then giReceiptInvoiceCopies = 1
        ' With multi-copy on, the layout comes from PrintSize and DefaultPrtCopies; otherwise only
        ' DefaultRcPrtCopies is read, in the Else branch.
        If giReceiptMultiCopy = giReceiptMultiCopyYes Then
            ' An empty copies box is filled with 1, which becomes the text "1"; the A5 families
            ' below pass this text to RptSet as their copy count.
            If cmbMaxNumOfCopiesReceipt.Text = "" Then cmbMaxNumOfCopiesReceipt.Text = 1
            ' Each outer case is a paper size and each inner case a copy layout; every inner case
            ' declares its own rptObject, scoped to that case.
            Select Case ReportContext.ActiveDocument.Settings.PrintSize
                Case giPaperA4
                    ' The first inner case compares DefaultPrtCopies against the paper constant
                    ' giPaperA4, just as the A5 families compare it against giPaperA5.
                    Select Case ReportContext.ActiveDocument.Settings.DefaultPrtCopies
                        Case giPaperA4
                            Dim rptObject As New arReceiptNormal
                            ' For the A4 and A5 families, RemoveControl runs on the form before
                            ' RptSet; the POS families and the single-copy path below skip it.
                            Call RemoveControl(Me)
                            Call rptObject.RptSet(Me)
                        Case giReceiptStandard
                            Dim rptObject As New arReceiptNormal1
                            Call RemoveControl(Me)
                            Call rptObject.RptSet(Me)
                        Case giReceiptDuplicate
                            Dim rptObject As New arReceiptNormal2
                            Call RemoveControl(Me)
                            Call rptObject.RptSet(Me)
                        Case giReceiptTriplicate
                            Dim rptObject As New arReceiptNormal3
                            Call RemoveControl(Me)
                            Call rptObject.RptSet(Me)
                    End Select
                ' Both giInvoiceA5 and giInvoiceA5LC route here. Example: PrintSize giInvoiceA5
                ' with DefaultPrtCopies giReceiptStandardDuplicate builds arReceiptA404 and calls
                ' RptSet with the form and the copies text.
                Case giInvoiceA5, giInvoiceA5LC
                    Select Case ReportContext.ActiveDocument.Settings.DefaultPrtCopies
                        Case giPaperA5
                            Dim rptObject As New arReceiptA4
                            Call RemoveControl(Me)
                            Call rptObject.RptSet(Me, cmbMaxNumOfCopiesReceipt.Text)
                        Case giReceiptStandard
                            Dim rptObject As New arReceiptA401
                            Call RemoveControl(Me)
                            Call rptObject.RptSet(Me, cmbMaxNumOfCopiesReceipt.Text)
                        Case giReceiptDuplicate
                            Dim rptObject As New arReceiptA402
                            Call RemoveControl(Me)
                            Call rptObject.RptSet(Me, cmbMaxNumOfCopiesReceipt.Text)
                        Case giReceiptTriplicate
                            Dim rptObject As New arReceiptA403
                            Call RemoveControl(Me)
                            Call rptObject.RptSet(Me, cmbMaxNumOfCopiesReceipt.Text)
                        Case giReceiptStandardDuplicate
                            Dim rptObject As New arReceiptA404
                            Call RemoveControl(Me)
                            Call rptObject.RptSet(Me, cmbMaxNumOfCopiesReceipt.Text)
                        Case giReceiptStandardTriplicate
                            Dim rptObject As New arReceiptA405
                            Call RemoveControl(Me)
                            Call rptObject.RptSet(Me, cmbMaxNumOfCopiesReceipt.Text)
                        Case giReceiptDuplicateTriplicate
                            Dim rptObject As New arReceiptA406
                            Call RemoveControl(Me)
                            Call rptObject.RptSet(Me, cmbMaxNumOfCopiesReceipt.Text)
                        Case giReceiptStandardDuplicateTriplicate
                            Dim rptObject As New arReceiptA407
                            Call RemoveControl(Me)
                            Call rptObject.RptSet(Me, cmbMaxNumOfCopiesReceipt.Text)
                    End Select
                ' Only three layouts are handled for this size. Example: DefaultPrtCopies
                ' giReceiptDuplicate with an empty copies box sets the box to 1, builds
                ' arReceiptA410, runs RemoveControl and then RptSet(Me, "1").
                Case giPaperA5LC
                    Select Case ReportContext.ActiveDocument.Settings.DefaultPrtCopies
                        Case giPaperA5
                            Dim rptObject As New arReceiptA408
                            Call RemoveControl(Me)
                            Call rptObject.RptSet(Me, cmbMaxNumOfCopiesReceipt.Text)
                        Case giReceiptStandard
                            Dim rptObject As New arReceiptA409
                            Call RemoveControl(Me)
                            Call rptObject.RptSet(Me, cmbMaxNumOfCopiesReceipt.Text)
                        Case giReceiptDuplicate
                            Dim rptObject As New arReceiptA410
                            Call RemoveControl(Me)
                            Call rptObject.RptSet(Me, cmbMaxNumOfCopiesReceipt.Text)
                    End Select
                ' POS reports take only the form, so the copies box text is not passed on here.
                Case giPaperPOS
                    Select Case ReportContext.ActiveDocument.Settings.DefaultPrtCopies
                        Case giPaperPOS, giPaperA5
                            Dim rptObject As New arReceiptTaxA5
                            Call rptObject.RptSet(Me)
                        Case giReceiptStandard
                            Dim rptObject As New arReceiptTax5x9
                            Call rptObject.RptSet(Me)
                        Case giReceiptDuplicate
                            Dim rptObject As New arReceiptTaxA4
                            Call rptObject.RptSet(Me)
                        Case giReceiptTriplicate
                            Dim rptObject As New arReceiptTaxA401
                            Call rptObject.RptSet(Me)
                        Case giReceiptStandardDuplicate
                            Dim rptObject As New arReceiptTaxA402
                            Call rptObject.RptSet(Me)
                        Case giReceiptStandardTriplicate
                            Dim rptObject As New arReceiptTaxA403
                            Call rptObject.RptSet(Me)
                        Case giReceiptDuplicateTriplicate
                            Dim rptObject As New arReceiptTaxA404
                            Call rptObject.RptSet(Me)
                        Case giReceiptStandardDuplicateTriplicate
                            Dim rptObject As New arReceiptTaxA405
                            Call rptObject.RptSet(Me)
                    End Select
                Case giPaperPOSLC
                    Select Case ReportContext.ActiveDocument.Settings.DefaultPrtCopies
                        ' giPosReceiptNoOfCopies1 and giPosReceiptNoOfCopies2 both build
                        ' arReceiptTaxA406.
                        Case giPosReceiptNoOfCopies1, giPosReceiptNoOfCopies2
                            Dim rptObject As New arReceiptTaxA406
                            Call rptObject.RptSet(Me)
                        Case giReceiptStandard
                            Dim rptObject As New arReceiptTaxA407
                            Call rptObject.RptSet(Me)
                        Case giReceiptDuplicate
                            Dim rptObject As New arReceiptTaxA408
                            Call rptObject.RptSet(Me)
                        Case giReceiptTriplicate
                            Dim rptObject As New arReceiptTaxA409
                            Call rptObject.RptSet(Me)
                        Case giReceiptStandardDuplicate
                            Dim rptObject As New arReceiptTaxA410
                            Call rptObject.RptSet(Me)
                    End Select
            End Select
        Else
            ' Single-copy path: three layouts, no RemoveControl and no copies argument; any other
            ' DefaultRcPrtCopies value prints nothing.
            Select Case ReportContext.ActiveDocument.Settings.DefaultRcPrtCopies
                Case giReceiptStandard
                    Dim rptObject As New arReceiptNormal1
                    Call rptObject.RptSet(Me)
                Case giReceiptDuplicate
                    Dim rptObject As New arReceiptNormal2
                    Call rptObject.RptSet(Me)
                Case giReceiptTriplicate
                    Dim rptObject As New arReceiptNormal3
                    Call rptObject.RptSet(Me)
            End Select
        End If
    End Sub
End Class
