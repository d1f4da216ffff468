Partial Public Class arReceiptNormal2
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Fills the receipt section on each format pass: title, copy mark, supplier and customer
    ''' details, tax labels, the item row, payment lines and amounts in words. Later blocks
    ''' overwrite labels set by earlier ones, so the order of the blocks decides what prints.
    ''' </summary>
    Private Sub Section_Format(sender As Object, e As System.EventArgs) Handles PageHeaderSection.Format
        Dim invoiceRow As frmInvoiceDetail.InvoiceEntryDataTable

        ' InStr tests whether the group name appears inside the Warlock name, so an exact match or
        ' any shorter name contained in it qualifies. A Company value other than 0 or 1 leaves the
        ' title unchanged.
        If InStr(Common.EnumGroupOfComapny.Warlock.ToString, Common.gObjClass.GroupEnumCompany.ToString) > 0 Then
            Select Case Common.gObjClass.Company
                Case 0
                    txTitle.Text = Support.LocRM.GetString("InvoiceReportTitleMock")
                Case 1
                    txTitle.Text = Support.LocRM.GetString("InvoiceReportTitleElec")
            End Select
        Else
            Select Case Common.gObjClass.Company
                Case 0
                    txTitle.Text = Support.LocRM.GetString("InvoiceReportTitle")
                Case 1
                    txTitle.Text = Support.LocRM.GetString("InvoiceReportTitleInd")
            End Select
        End If

        Dim compName As String = Common.ObjectToString(Common.gObjClass.GroupEnumCompany)

        ' lblCopy is only changed when the current document is set.
        If Support.ReportContext.ActiveDocument.Current IsNot Nothing Then
            If Support.ReportContext.ActiveDocument.Current.IsCopy.Equals(True) Then
                lblCopy.Visible = True
            Else
                lblCopy.Visible = False
            End If
        End If
        If Common.EnumGroupOfComapny.Warlock.ToString.Contains(compName) Then
            ' The rate is split evenly, so an mTaxRate of 18 shows 9 for SGST and 9 for CGST.
            lblTax1.Text = Support.LocRM.GetString("InvoicePrintSGST") & Common.ObjectToString(Support.ReportContext.ActiveDocument.Current.mTaxRate / 2)
            lblTax2.Text = Support.LocRM.GetString("InvoicePrintCGST") & Common.ObjectToString(Support.ReportContext.ActiveDocument.Current.mTaxRate / 2)
        Else
            lblTax1.Text = Support.LocRM.GetString("InvoicePrintTax1") & Common.ObjectToString(Support.ReportContext.ActiveDocument.Current.mTaxRate)
            lblTax2.Text = Support.LocRM.GetString("InvoicePrintTax2") & "0"
        End If


        txSupplierName.Text = StrConv(Support.ReportContext.ActiveDocument.Current.mSupplierName, vbProperCase)
        txSupplierAddressLine1.Text = Support.ReportContext.ActiveDocument.Current.mSupplierAddress1
        ' CanGrow is only switched on here, never off, so an empty second line keeps the designer
        ' setting.
        If Support.ReportContext.ActiveDocument.Current.mSupplierAddress2 <> "" Then
            txSupplierAddressLine2.CanGrow = True
        End If
        txSupplierAddressLine2.Text = Support.ReportContext.ActiveDocument.Current.mSupplierAddress2
        txSupplierAddressLine3.Text = Support.ReportContext.ActiveDocument.Current.mSupplierCityState & " " & Support.ReportContext.ActiveDocument.Current.mSupplierZip

        If Common.gObjClass.Company = 0 Then
            txGSTNo.Text = Support.ReportContext.ActiveDocument.Current.mSupplierGSTNo
        Else
            txGSTNo.Visible = False
        End If


        ' Positions are in inches, the ActiveReports unit.
        lnDetails.X2 = 7.6875
        lnDTD.X2 = 7.6875
        txFooter.Left = 4.375

        ' pbMireRo is hidden for every group. Only the Gucci, Vesace and Bally layout moves the
        ' VIN, way bill and bilty fields; other groups go back to SetLeftDefault.
        Select Case Common.gObjClass.GroupEnumCompany

            Case Common.EnumGroupOfComapny.Gucci, _
                  Common.EnumGroupOfComapny.Vesace, _
                  Common.EnumGroupOfComapny.Bally
                pbMireRo.Visible = False

                tbxVINValues.Left = 3.56
                lblVIN.Left = 2.063
                lblTitle.Left = 0.688

                tbxWayBillNoValue.Left = 3.63

                lblWayBill.Left = 4.31

                tbxBiltyDate.Left = 4.25

                lblBiltyDate.Left = 3.313

                tbxBiltyNoValue.Left = 0.813

                lblBiltyNo.Left = 0.125

            Case Else
                pbMireRo.Visible = False
                SetLeftDefault()
        End Select

        lblRuppeReceipt.Text = Support.LocRM.GetString("RupeesInCurrentCurrency")

        ' Every path below sets lblTax1 and lblTax2 again, so the tax text printed comes from this
        ' block.
        If Common.gObjClass.Company = 0 Then

            ' Within Company 0 the group test picks the rate field: outside this group an
            ' intra-state sale halves mIGSTtax, inside it mSGSTtax is printed unhalved on both
            ' lines.
            If (Common.EnumGroupOfComapny.Warlock.ToString.IndexOf(Common.gObjClass.GroupEnumCompany.ToString) = -1) Then

                ' Any difference between the two billing states prints a single IGST line at the
                ' full rate and blanks the second pair of labels.
                If Not Support.ReportContext.ActiveDocument.Current.mSupplierBillingState.Equals(Support.ReportContext.ActiveDocument.Current.mCustomerBillingState) Then
                    lblTax1.Text = Support.LocRM.GetString("InvoicePrintIGST") & Common.ObjectToString(Support.ReportContext.ActiveDocument.Current.mIGSTtax)
                    lblTax1M.Text = Support.LocRM.GetString("InvoicePrintTax1M") & Common.ObjectToString(Support.ReportContext.ActiveDocument.Current.mIGSTtax)
                    lblTax2.Text = ""
                    lblTax2M.Text = ""
                Else
                    ' Intra-state split: an mIGSTtax of 18 prints 9 on the SGST line and 9 on the
                    ' CGST line.
                    lblTax1.Text = Support.LocRM.GetString("InvoicePrintSGST") & Common.ObjectToString(Support.ReportContext.ActiveDocument.Current.mIGSTtax / 2)
                    lblTax1M.Text = Support.LocRM.GetString("InvoicePrintTax1M1") & Common.ObjectToString(Support.ReportContext.ActiveDocument.Current.mIGSTtax / 2)
                    lblTax2.Text = Support.LocRM.GetString("InvoicePrintCGST") & Common.ObjectToString(Support.ReportContext.ActiveDocument.Current.mIGSTtax / 2)
                    lblTax2M.Text = Support.LocRM.GetString("InvoicePrintTax2M1") & Common.ObjectToString(Support.ReportContext.ActiveDocument.Current.mIGSTtax / 2)
                End If

            Else
                If Not Support.ReportContext.ActiveDocument.Current.mSupplierBillingState.Equals(Support.ReportContext.ActiveDocument.Current.mCustomerBillingState) Then
                    lblTax1.Text = Support.LocRM.GetString("InvoicePrintIGST") & Common.ObjectToString(Support.ReportContext.ActiveDocument.Current.mIGSTtax)
                    lblTax1M.Text = Support.LocRM.GetString("InvoicePrintTax1M") & Common.ObjectToString(Support.ReportContext.ActiveDocument.Current.mIGSTtax)
                    lblTax2.Text = ""
                    lblTax2M.Text = ""
                Else
                    lblTax1.Text = Support.LocRM.GetString("InvoicePrintSGST") & Common.ObjectToString(Support.ReportContext.ActiveDocument.Current.mSGSTtax)
                    lblTax1M.Text = Support.LocRM.GetString("InvoicePrintTax1M1") & Common.ObjectToString(Support.ReportContext.ActiveDocument.Current.mSGSTtax)
                    lblTax2.Text = Support.LocRM.GetString("InvoicePrintCGST") & Common.ObjectToString(Support.ReportContext.ActiveDocument.Current.mSGSTtax)
                    lblTax2M.Text = Support.LocRM.GetString("InvoicePrintTax2M1") & Common.ObjectToString(Support.ReportContext.ActiveDocument.Current.mSGSTtax)

                End If
                lblTax1.Visible = True
                lblTax1M.Visible = True
                lblTax2.Visible = True
                lblTax2M.Visible = True

            End If

        Else

            ' For any company other than 0 the split is applied whatever the billing states are.
            lblTax1.Text = Support.LocRM.GetString("InvoicePrintSGST") & Common.ObjectToString(Support.ReportContext.ActiveDocument.Current.mIGSTtax / 2)
            lblTax1M.Text = Support.LocRM.GetString("InvoicePrintTax1M1") & Common.ObjectToString(Support.ReportContext.ActiveDocument.Current.mIGSTtax / 2)
            lblTax2.Text = Support.LocRM.GetString("InvoicePrintCGST") & Common.ObjectToString(Support.ReportContext.ActiveDocument.Current.mIGSTtax / 2)
            lblTax2M.Text = Support.LocRM.GetString("InvoicePrintTax2M1") & Common.ObjectToString(Support.ReportContext.ActiveDocument.Current.mIGSTtax / 2)

            lblTax1.Visible = True
            lblTax1M.Visible = True
            lblTax2.Visible = True
            lblTax2M.Visible = True


        End If
        Dim mPaymentDetails As String = String.Empty
        ' The type must start with the mixed-payment text, compared without case. And evaluates
        ' both sides, so mPaymode and mPaymentRemark must both be set even when the first test
        ' fails.
        If Support.ReportContext.ActiveDocument.Current.mPaymentType.ToUpper.IndexOf(Support.LocRM.GetString("MixPayment").ToUpper) = 0 And (Support.ReportContext.ActiveDocument.Current.mPaymode.Count > 0 Or Support.ReportContext.ActiveDocument.Current.mPaymentRemark.Count > 0) Then
            Dim mCashPayment As String = String.Empty
            mCashPayment = String.Format("{0}{1}{2}{3}", Support.LocRM.GetString("Cash"), ":", Support.LocRM.GetString("Rupees"), Support.ReportContext.ActiveDocument.Current.mCashPayment)
            ' Removing the label text leaves only the amount; if nothing is left the cash part is
            ' dropped. A zero amount still converts to "0" and is kept.
            mCashPayment = IIf(mCashPayment.Replace(Support.LocRM.GetString("Cash") & ":" & Support.LocRM.GetString("Rupees"), "") = "", "", mCashPayment)
            Dim mChequePayment As String = String.Empty
            mChequePayment = String.Format("{0}{1}{2}", Support.LocRM.GetString("Cheque/DDAmount"), ":", Support.ReportContext.ActiveDocument.Current.mChequePayment)
            mChequePayment = IIf(mChequePayment.Replace(Support.LocRM.GetString("Cheque/DDAmount") & ":", "") = "", "", mChequePayment)
            ' Both parts give "cash/cheque" plus a line break. When both are empty the result is a
            ' lone line break, which is still put in front of the specification text below.
            If mCashPayment <> String.Empty And mChequePayment <> String.Empty Then
                mPaymentDetails = String.Format("{0}{1}{2}{3}", mCashPayment, "/", mChequePayment, vbCrLf)
            Else
                mPaymentDetails = IIf(mCashPayment = String.Empty, mChequePayment & vbCrLf, mCashPayment & vbCrLf)
            End If
        End If


        Dim lblItemNameStr As String = String.Empty
        If Support.ReportContext.ActiveDocument.Current.m2ndItemNameAvailable = True And Support.ReportContext.ActiveDocument.Current.mIsItemDescriptionExternalReport = False Then
            ' Both texts are passed with the cell's font and width so they are laid out for the
            ' space txItemName has.
            lblItemNameStr = CommonUI.GetDoubleLineString(txItemName.Font.Name, txItemName.Font.Size, _
                                                                        txItemName.Width, _
                                                                        Support.ReportContext.ActiveDocument.Current.mItemName, _
                                                                        Support.ReportContext.ActiveDocument.Current.m2ndItemName)
        ElseIf Support.ReportContext.ActiveDocument.Current.m2ndItemNameAvailable = False And Support.ReportContext.ActiveDocument.Current.mIsItemDescriptionExternalReport = True Then
            lblItemNameStr = CommonUI.GetDoubleLineString(txItemName.Font.Name, txItemName.Font.Size, _
                                                                        txItemName.Width, _
                                                                        Support.ReportContext.ActiveDocument.Current.mItemName, _
                                                                        Support.ReportContext.ActiveDocument.Current.mItemDescriptionExternalReport)
        ElseIf Support.ReportContext.ActiveDocument.Current.m2ndItemNameAvailable = True And Support.ReportContext.ActiveDocument.Current.mIsItemDescriptionExternalReport = True Then
            ' With both extras present, the second name and the external description share the
            ' second part, joined by ", ".
            lblItemNameStr = CommonUI.GetDoubleLineString(txItemName.Font.Name, txItemName.Font.Size, _
                                                                        txItemName.Width, _
                                                                        Support.ReportContext.ActiveDocument.Current.mItemName, _
                                                                        Support.ReportContext.ActiveDocument.Current.m2ndItemName & ", " & Support.ReportContext.ActiveDocument.Current.mItemDescriptionExternalReport)
        Else
            lblItemNameStr = Support.ReportContext.ActiveDocument.Current.mItemName
        End If

        ' Exact enum comparison here, unlike the substring tests elsewhere. A payment term other
        ' than 0 or 1 leaves the label as it was.
        If Common.gObjClass.GroupEnumCompany = Common.EnumGroupOfComapny.Warlock Then
            Select Case Support.ReportContext.ActiveDocument.Current.mPaymentTerm
                Case 0
                    lblPaymentTerm.Text = Support.LocRM.GetString("Cash")
                Case 1
                    lblPaymentTerm.Text = Support.LocRM.GetString("Credit")
            End Select
        Else
            ' Matched without case against the resource text; any other mode leaves the label as
            ' it was.
            Select Case Support.ReportContext.ActiveDocument.Current.mPaymentMode.ToUpper
                Case Support.LocRM.GetString("Cash").ToUpper
                    lblPaymentTerm.Text = Support.LocRM.GetString("Cash")
                Case Support.LocRM.GetString("Credit").ToUpper
                    lblPaymentTerm.Text = Support.LocRM.GetString("Credit")

            End Select
        End If


        If Support.ReportContext.ActiveDocument.Current.mPONumber <> "" Then
            tbxPONo.Text = Support.ReportContext.ActiveDocument.Current.mPONumber
        Else
            tbxPONo.Text = ""
        End If

        ' Only name and size carry over; this Font constructor gives a regular style.
        tbxCustomerName.Font = New Font(tbxCustomerName.Font.Name, Support.ReportContext.ActiveDocument.Current.mFontSizeCustomerName)


        tbxCustomerName.Text = StrConv(Support.ReportContext.ActiveDocument.Current.mCustomerName, vbProperCase)
        Dim address1Arr As String()
        ' Only an address with exactly one comma is reformatted: "12 MAIN ROAD,NEAR PARK" prints
        ' as "12 Main Road,NEAR PARK". With no comma or several, it prints unchanged.
        address1Arr = Support.ReportContext.ActiveDocument.Current.mCustomerAddress1.Split(",")
        If address1Arr.Length <> 2 Then
            txCustomerAddressLine1.Text = Support.ReportContext.ActiveDocument.Current.mCustomerAddress1
        Else
            txCustomerAddressLine1.Text = ""
            txCustomerAddressLine1.Text = StrConv(address1Arr(0).ToString, vbProperCase) & "," & address1Arr(1).ToString
        End If

        ' The whole line is proper-cased, so each word starts upper-case and the rest of it turns
        ' lower-case.
        txCustomerAddressLine2.Text = StrConv(Support.ReportContext.ActiveDocument.Current.mCustomerAddress2 _
                                              & Support.ReportContext.ActiveDocument.Current.mCustomerCity & " " _
                                               & Support.ReportContext.ActiveDocument.Current.mCustomerState & " " _
                                                & Support.ReportContext.ActiveDocument.Current.mCustomerPinCode, vbProperCase)


        txNumber.Text = Support.ReportContext.ActiveDocument.Current.mReceiptNumber
        txDate.Text = Common.DateTimetoString(Support.ReportContext.ActiveDocument.Current.mBillDate)
        txAmount.Text = Common.DecimalToString(Support.ReportContext.ActiveDocument.Current.mNetAmount)
        ' Customer and supplier GST numbers print only for Company 0 in the Torlenex and Callevan
        ' groups; everywhere else this hides txGSTNo again even if it was filled above.
        If Common.gObjClass.Company = 0 Then
            If Common.gObjClass.GroupEnumCompany = Common.EnumGroupOfComapny.Torlenex Or Common.gObjClass.GroupEnumCompany = Common.EnumGroupOfComapny.Callevan Then
                tbxCustomerGSTNo.Text = Support.ReportContext.ActiveDocument.Current.mCustomerGSTNo
                txGSTNo.Text = Support.ReportContext.ActiveDocument.Current.mSupplierGSTNo
            Else
                lblcustomerGstNo.Visible = False
                tbxCustomerGSTNo.Visible = False

                lblGstNo.Visible = False
                txGSTNo.Visible = False
            End If

        Else
            tbxCustomerGSTNo.Visible = False
            lblcustomerGstNo.Visible = False
            lblGstNo.Visible = False
            txGSTNo.Visible = False


        End If

        ' Clearing first keeps rows from an earlier formatting pass out of the table.
        tblInvoiceDetails.Rows.Clear()
        invoiceRow = Support.ReportContext.ActiveDocument.Current.mInvoiceEntrysData

        ' The loop runs from 0 to the configured count inclusive, so a count of 2 adds three rows
        ' (0, 1, 2). Each field is written only on the pass whose index equals its configured row
        ' number, so a row number above the count never prints.
        If Support.LocRM.GetString("InvoiceDetailsDataColumnLineCountAddition") > 0 Then
            For lintRowCount As Integer = 0 To cFun.CInt(Support.LocRM.GetString("InvoiceDetailsDataColumnLineCountAddition"))
                tblInvoiceDetails.Rows.Add()

                If (cFun.CInt(Support.LocRM.GetString("InvoiceDetailsDataColumnSrNoAdditionRowNo")) = lintRowCount) Then

                    ' Sr. No is always written to row 0; its configured row number only chooses
                    ' the pass on which that happens. Like every field here it reads
                    ' invoiceRow(0), so the table needs at least one entry.
                    tblInvoiceDetails(0, cFun.CInt(Support.LocRM.GetString("InvoiceDetailsDataColumnSrNoAdditionColumnNo"))).Value = invoiceRow(0).InvoiceSrNo.ToString 'Sr. No

                End If

                If (cFun.CInt(Support.LocRM.GetString("InvoiceDetailsDataColumnItemNameAdditionRowNo")) = lintRowCount) Then

                    tblInvoiceDetails(cFun.CInt(Support.LocRM.GetString("InvoiceDetailsDataColumnItemNameAdditionRowNo")), cFun.CInt(Support.LocRM.GetString("InvoiceDetailsDataColumnItemNameAdditionColumnNo"))).Value = lblItemNameStr 'Item Name

                End If

                If (cFun.CInt(Support.LocRM.GetString("InvoiceDetailsDataColumnHSNCodeAdditionRowNo")) = lintRowCount) Then

                    ' The HSN number comes from the customer when misHSNnoInCustomer is set,
                    ' otherwise from the item.
                    tblInvoiceDetails(cFun.CInt(Support.LocRM.GetString("InvoiceDetailsDataColumnHSNCodeAdditionRowNo")), cFun.CInt(Support.LocRM.GetString("InvoiceDetailsDataColumnHSNCodeAdditionColumnNo"))).Value = If(Support.ReportContext.ActiveDocument.Current.misHSNnoInCustomer = True, Support.ReportContext.ActiveDocument.Current.mHSNNo, Support.ReportContext.ActiveDocument.Current.mHSNNoItem) ' HSNNo Code

                End If

                If (cFun.CInt(Support.LocRM.GetString("InvoiceDetailsDataColumnQtyAdditionRowNo")) = lintRowCount) Then

                    tblInvoiceDetails(cFun.CInt(Support.LocRM.GetString("InvoiceDetailsDataColumnQtyAdditionRowNo")), cFun.CInt(Support.LocRM.GetString("InvoiceDetailsDataColumnQtyAdditionColumnNo"))).Value = Common.DecimalToQtyString(invoiceRow(0).InvoiceQuantity) 'Quantity
                End If

                If (cFun.CInt(Support.LocRM.GetString("InvoiceDetailsDataColumnRateAdditionRowNo")) = lintRowCount) Then
                    tblInvoiceDetails(cFun.CInt(Support.LocRM.GetString("InvoiceDetailsDataColumnRateAdditionRowNo")), cFun.CInt(Support.LocRM.GetString("InvoiceDetailsDataColumnRateAdditionColumnNo"))).Value = Common.DecimalToRateString(invoiceRow(0).InvoiceItemRate) 'Rate
                End If

                If (cFun.CInt(Support.LocRM.GetString("InvoiceDetailsDataColumnReelDetailsAdditionRowNo")) = lintRowCount) Then
                    If Support.ReportContext.ActiveDocument.Current.mItemSpecType = cLetterGOP.ItemSpecColumn.PunchingDimentions Then

                        If Support.ReportContext.ActiveDocument.Current.mIsPunchingDimentionsAvailable = True Then
                            ' mPaymentDetails goes first, so its trailing line break pushes the
                            ' specification onto the next line.
                            tblInvoiceDetails(cFun.CInt(Support.LocRM.GetString("InvoiceDetailsDataColumnReelDetailsAdditionRowNo")), cFun.CInt(Support.LocRM.GetString("InvoiceDetailsDataColumnReelDetailsAdditionColumnNo"))).Value = mPaymentDetails & Support.ReportContext.ActiveDocument.Current.mPunchingDimentions ' specification
                        Else
                            tblInvoiceDetails(cFun.CInt(Support.LocRM.GetString("InvoiceDetailsDataColumnReelDetailsAdditionRowNo")), cFun.CInt(Support.LocRM.GetString("InvoiceDetailsDataColumnReelDetailsAdditionColumnNo"))).Value = mPaymentDetails
                        End If

                    Else

                        If Support.ReportContext.ActiveDocument.Current.mIsPaperSizeAvailable = True Then
                            tblInvoiceDetails(cFun.CInt(Support.LocRM.GetString("InvoiceDetailsDataColumnReelDetailsAdditionRowNo")), cFun.CInt(Support.LocRM.GetString("InvoiceDetailsDataColumnReelDetailsAdditionColumnNo"))).Value = mPaymentDetails & Support.ReportContext.ActiveDocument.Current.mPaperSize ' specification
                        Else
                            tblInvoiceDetails(cFun.CInt(Support.LocRM.GetString("InvoiceDetailsDataColumnReelDetailsAdditionRowNo")), cFun.CInt(Support.LocRM.GetString("InvoiceDetailsDataColumnReelDetailsAdditionColumnNo"))).Value = mPaymentDetails
                        End If

                    End If

                End If


                If (cFun.CInt(Support.LocRM.GetString("InvoiceDetailsDataColumnAmountAdditionRowNo")) = lintRowCount) Then

                    tblInvoiceDetails(cFun.CInt(Support.LocRM.GetString("InvoiceDetailsDataColumnAmountAdditionRowNo")), cFun.CInt(Support.LocRM.GetString("InvoiceDetailsDataColumnAmountAdditionColumnNo"))).Value = Common.DecimalToString(invoiceRow(0).InvoiceItemAmount) 'amount
                End If


            Next
        End If


        ' Rows(0) exists only if the line-count setting above was greater than zero, and that row
        ' needs at least four cells.
        tblInvoiceDetails.Rows(0).Cells(3).Style.Alignment = DataDynamics.ActiveReports.Document.Alignment.Far

        txTotalAmount.Text = Common.DecimalToString(Support.ReportContext.ActiveDocument.Current.mTotalAmount)


        txAmtInWords.Text = Support.StringDateHelpers.ConvertCharacterSet(Support.StaffRoster.AmountToWords(CDbl(Support.ReportContext.ActiveDocument.Current.mInWord)))

        ' This compares the whole string, unlike the prefix test used for mPaymentDetails, so a
        ' type that only starts with the mixed-payment text skips this block.
        Select Case Support.ReportContext.ActiveDocument.Current.mPaymentType
            Case Support.LocRM.GetString("MixPayment")

                Select Case Common.gObjClass.GroupEnumCompany
                    Case Common.EnumGroupOfComapny.Torlenex, _
                         Common.EnumGroupOfComapny.Lannono, _
                         Common.EnumGroupOfComapny.Gemini, _
                         Common.EnumGroupOfComapny.Teltalor
                        If Support.ReportContext.ActiveDocument.Current.mPaymode.Count > 0 Then
                            ' A setting of 0 turns this listing on; any other value leaves the
                            ' mix-payment labels as they are.
                            If (Support.LocRM.GetString("InvoiceMixPaymentEnable") = 0) Then
                                lblMixCash.Text = Support.LocRM.GetString("Cash") & ":" & Support.LocRM.GetString("Rupees")

                                Dim strPaymentList As List(Of String) = Support.ReportContext.ActiveDocument.Current.mPaymentRemark
                                Dim strPaymentAmountList As List(Of String) = Support.ReportContext.ActiveDocument.Current.mChequeAmount

                                Dim strPaymentAmount As String = String.Empty
                                Dim strPaymentString As String = String.Empty

                                ' Remarks and amounts are paired by index, so mChequeAmount needs
                                ' at least as many entries as mPaymentRemark. Joining both with
                                ' line breaks keeps each amount level with its remark: remarks A,
                                ' B with amounts 100, 200 print as two matching lines.
                                For strIndex As Integer = 0 To strPaymentList.Count - 1

                                    ' An empty entry leaves the text empty, so the next entry is
                                    ' added without a line break in front of it.
                                    If Not strPaymentString.ToString().Equals(String.Empty) AndAlso Not strPaymentString Is Nothing Then
                                        strPaymentString = strPaymentString & vbNewLine & strPaymentList.Item(strIndex)
                                    Else
                                        strPaymentString = strPaymentList.Item(strIndex)
                                    End If

                                    If Not strPaymentAmount.ToString().Equals(String.Empty) AndAlso Not strPaymentAmount Is Nothing Then
                                        strPaymentAmount = strPaymentAmount & vbNewLine & strPaymentAmountList.Item(strIndex)
                                    Else
                                        strPaymentAmount = strPaymentAmountList.Item(strIndex)
                                    End If

                                Next
                                tbxCashPayment.Text = Support.LocRM.GetString("Cash") & ":" & Support.LocRM.GetString("Rupees") & Common.DecimalToString(Support.ReportContext.ActiveDocument.Current.mCashPayment) & vbNewLine

                                lblMixCheque.Text = Support.LocRM.GetString("Cheque/DDAmount") & ":"

                                tbxAmount.Text = strPaymentAmount.ToString()

                                tbxcheque.Text = strPaymentString.ToString()

                                lblRuppeReceipt.Text = Support.LocRM.GetString("RupeesInCurrentCurrency")

                            End If
                        Else
                            tbxAmount.Text = ""
                        End If
                    Case Else
                        If Support.ReportContext.ActiveDocument.Current.mPaymode.Count > 0 Then
                            If (Support.LocRM.GetString("InvoiceMixPaymentEnable") = 0) Then
                                lblMixCash.Text = Support.LocRM.GetString("Cash") & ":" & Support.LocRM.GetString("Rupees")

                                Dim strPaymentList As List(Of String) = Support.ReportContext.ActiveDocument.Current.mPaymentRemark
                                Dim strPaymentAmountList As List(Of String) = Support.ReportContext.ActiveDocument.Current.mChequeAmount

                                Dim strPaymentAmount As String = String.Empty
                                Dim strPaymentString As String = String.Empty

                                For strIndex As Integer = 0 To strPaymentList.Count - 1

                                    If Not strPaymentString.ToString().Equals(String.Empty) AndAlso Not strPaymentString Is Nothing Then
                                        strPaymentString = strPaymentString & vbNewLine & strPaymentList.Item(strIndex)
                                    Else
                                        strPaymentString = strPaymentList.Item(strIndex)
                                    End If

                                    If Not strPaymentAmount.ToString().Equals(String.Empty) AndAlso Not strPaymentAmount Is Nothing Then
                                        strPaymentAmount = strPaymentAmount & vbNewLine & strPaymentAmountList.Item(strIndex)
                                    Else
                                        strPaymentAmount = strPaymentAmountList.Item(strIndex)
                                    End If

                                Next
                                tbxCashPayment.Text = Support.LocRM.GetString("Cash") & ":" & Support.LocRM.GetString("Rupees") & Common.DecimalToString(Support.ReportContext.ActiveDocument.Current.mCashPayment) & vbNewLine

                                lblMixCheque.Text = Support.LocRM.GetString("Cheque/DDAmount") & ":"

                                tbxAmount.Text = strPaymentAmount.ToString()

                                tbxcheque.Text = strPaymentString.ToString()

                                lblRuppeReceipt.Text = Support.LocRM.GetString("RupeesInCurrentCurrency")

                            End If
                        Else
                            tbxAmount.Text = ""
                        End If
                End Select

        End Select

        ' Only for groups whose name appears inside OPG. In cash mode the cash amount is shown in
        ' words; in any other mode the cash labels are hidden.
        If InStr(Common.EnumGroupOfComapny.OPG.ToString, Common.gObjClass.GroupEnumCompany.ToString) > 0 Then
            lblCash.Text = Support.LocRM.GetString("PayCurrency") + ":"
            Select Case Support.ReportContext.ActiveDocument.Current.mPaymentMode.ToUpper
                Case Support.LocRM.GetString("Cash").ToUpper
                    lblCashPayment.Visible = True
                    lblCash.Visible = True
                    lblCashPayment.Text = Support.StringDateHelpers.ConvertCharacterSet(Support.StaffRoster.AmountToWords(CDbl(Support.ReportContext.ActiveDocument.Current.mCashPayment)))
                Case Support.LocRM.GetString("Credit").ToUpper
                    lblCashPayment.Visible = False
                    lblCash.Visible = False

                Case Else
                    lblCashPayment.Visible = False
                    lblCash.Visible = False

            End Select
        Else
            ' For other groups all payment detail labels are hidden here, but the cheque block
            ' below can show lblChequeno again.
            lblCashPayment.Visible = False
            lblCash.Visible = False
            lblCheque.Visible = False
            lblChequeno.Visible = False
            lblCredit.Visible = False
            lblCreditAmount.Visible = False
        End If

        ' Each cheque is paired by index with mChequeAmount, mChequeDate, mBankName and
        ' mChequeBranch, which all need at least as many entries as mChequeNo.
        If (Support.ReportContext.ActiveDocument.Current.mChequeNo.Count > 0) Then

            Dim strChequeNoList As List(Of String) = Support.ReportContext.ActiveDocument.Current.mChequeNo

            Dim strChequeNumber As String = String.Empty

            For strIndex As Integer = 0 To strChequeNoList.Count - 1

                If Not strChequeNumber.ToString().Equals(String.Empty) AndAlso Not strChequeNumber Is Nothing Then
                    strChequeNumber = strChequeNumber & vbNewLine & strChequeNoList.Item(strIndex)
                Else
                    strChequeNumber = strChequeNoList.Item(strIndex)
                End If

            Next

            strChequeNumber = strChequeNumber.ToString()

            ' This runs after the group block above, so cheques are listed even for groups where
            ' that block hid lblChequeno.
            lblChequeno.Visible = True
            Dim strAmountList As List(Of String) = Support.ReportContext.ActiveDocument.Current.mChequeAmount
            Dim stActualAmount As String = String.Empty
            Dim stCheque As String = String.Empty
            Dim stDate As String = String.Empty
            Dim stBank As String = String.Empty
            Dim stBranch As String = String.Empty
            For strIndex As Integer = 0 To strChequeNoList.Count - 1
                stActualAmount = strAmountList.Item(strIndex)
                stCheque = strChequeNoList.Item(strIndex)
                stDate = Support.ReportContext.ActiveDocument.Current.mChequeDate.Item(strIndex)
                stBank = Support.ReportContext.ActiveDocument.Current.mBankName.Item(strIndex)
                stBranch = Support.ReportContext.ActiveDocument.Current.mChequeBranch.Item(strIndex)

                ' New lines go after whatever text the label already holds; each reads as "amount
                ' (number,date,bank,branch)".
                If Not lblChequeno.Text.ToString().Equals(String.Empty) AndAlso Not lblChequeno.Text Is Nothing Then

                    lblChequeno.Text = lblChequeno.Text & vbNewLine & stActualAmount & " " & "(" & stCheque & "," & stDate & "," & stBank & "," & stBranch & ")"

                Else
                    lblChequeno.Text = stActualAmount & " " & "(" & stCheque & "," & stDate & "," & stBank & "," & stBranch & ")"
                End If

            Next
            lblChequeno.CanShrink = True
            lblChequeno.CanGrow = True

        Else
            lblChequeno.Visible = False
        End If

        ' This compares against the literal text "Credit", not the resource string used above, so
        ' the mode must read Credit in any case.
        If Support.ReportContext.ActiveDocument.Current.mPaymentMode.ToUpper = ("Credit").ToUpper Then
            lblCreditInclusive.Visible = True
            ' The net amount is rounded by the invoice-amount rule before it is written in words.
            lblCreditInclusive.Text = Support.StringDateHelpers.ConvertCharacterSet(Support.StaffRoster.AmountToWords(CDbl(Common.RoundOffDecimalNumbers(Support.ReportContext.ActiveDocument.Current.mNetAmount, Common.cOprTypeEnum.InvoiceAmount))))

        Else
            lblCreditInclusive.Visible = False
            lblCreditAmount.Visible = False
            lblCredit.Visible = False
        End If

        ' The footer is laid out from the line's Y of 6.75. The later Top assignments win, placing
        ' the text at 6.75 + 0.24 = 6.99 and the fields at 6.83, with Y2 at 6.75 + 0.08 + 0.75 =
        ' 7.58.
        lnFooter.Y1 = 6.75
        lnFooter.Y2 = 6.75

        txText.Top = 6.75 + (2 * (0.1875))
        txComapnyname.Top = 6.75 + (2 * (0.1875))

        ' 5.0 + 15 / 100 = 5.15 inches.
        txAddInfo.Left = 5.0 + 15 / 100
        txNumber.Left = 5.0 + 15 / 100
        txAmount.Left = 5.0 + 15 / 100
        txDate.Left = 5.0 + 15 / 100

        txText.Top = lnFooter.Y1 + (0.08 * 3)
        txComapnyname.Top = lnFooter.Y1 + (0.08 * 3)

        lnFooter.Y2 = lnFooter.Y1 + 0.08 + (0.25 * 3)

        txDate.Top = lnFooter.Y1 + 0.08
        txAmount.Top = lnFooter.Y1 + 0.08
        txNumber.Top = lnFooter.Y1 + 0.08
        txAddInfo.Top = lnFooter.Y1 + 0.08

        txInWordLine1.Text = CommonUI.TextChunks(txInWordLine1.Font.Name,
                                                 Common.CommonConvertByResource(txInWordLine1.Font.Size),
                                                 Common.CommonConvertByResource(txInWordLine1.Width),
                                                 Support.StringDateHelpers.ConvertCharacterSet(Support.StaffRoster.AmountToWords(CDbl(Support.ReportContext.ActiveDocument.Current.mInWord))),
                                                 24 * 2,
                                                 40 * 2,
                                                 False)

        ' The width is set after TextChunks has split the text, so the split uses the width the
        ' box had before this line.
        txInWordLine1.Width = 6.124

    End Sub

    ''' <summary>
    ''' Puts the title and the VIN, way bill and bilty fields back at their layout positions.
    ''' </summary>
    Private Sub SetLeftDefault()
        lblTitle.Left = 2.5
        lblVIN.Left = 0
        tbxVINValues.Left = 2.5
        lblWayBill.Left = 5.0
        tbxWayBillNoValue.Left = 0
        lblBiltyDate.Left = 2.5
        tbxBiltyDate.Left = 5.0
        lblBiltyNo.Left = 0
        tbxBiltyNoValue.Left = 2.5
    End Sub

End Class
