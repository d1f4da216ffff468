' Fills a receipt's page header from the values held on CurrentActiveReports each time
' ActiveReports formats that section. The company number and group enum read from Common.gObjClass
' decide several things: the title, the tax label wording and rates, GST visibility, field
' positions and the payment labels. A details table is rebuilt with its row count and cell
' positions read from resource settings. Its cells are filled from the first invoice entry and
' from text built earlier in the method, such as the item name and the payment-detail prefix.
' Mixed-payment, cheque and credit sections follow, and fixed footer coordinates are applied last,
' with SetLeftDefault reached only from the group Select.
Imports EnumCompanyGop = BelriRia.Common.EnumGroupOfComapny
Imports EnumGroupOfComapny_Common = BelriRia.Common.EnumGroupOfComapny

Partial Public Class arReceiptNormal2
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Runs on every Format event of PageHeaderSection, so every assignment here is repeated for
    ''' each header instance and must give the same result each time for the same report values.
    ''' </summary>
    Private Sub Section_Format(sender As Object, e As System.EventArgs) Handles PageHeaderSection.Format
        ' Holds the whole entries table, not a single row. Every cell below reads only
        ' invoiceRow(0).
        Dim invoiceRow As frmInvoiceDetail.InvoiceEntryDataTable

        ' This is a substring test, not an equality: it is true when the current group's name
        ' appears inside the text of Warlock. A Company value other than 0 or 1 matches no Case
        ' and leaves txTitle as it was.
        If InStr(Common.EnumGroupOfComapny.Warlock.ToString, Common.gObjClass.GroupEnumCompany.ToString) > 0 Then
            Select Case Common.gObjClass.Company
                Case 0
                    txTitle.Text = gResourcesUI.GetString("InvoiceReportTitleMock")
                Case 1
                    txTitle.Text = gResourcesUI.GetString("InvoiceReportTitleElec")
            End Select
        Else
            Select Case Common.gObjClass.Company
                Case 0
                    txTitle.Text = gResourcesUI.GetString("InvoiceReportTitle")
                Case 1
                    txTitle.Text = gResourcesUI.GetString("InvoiceReportTitleInd")
            End Select
        End If

        Dim compName As String = Common.ObjectToString(Common.gObjClass.GroupEnumCompany)

        ' IsCopy alone decides the copy label, and the label is set both ways so a reused report
        ' instance does not keep an earlier state.
        If CurrentActiveReports IsNot Nothing Then
            If CurrentActiveReports.IsCopy.Equals(True) Then
                lblCopy.Visible = True
            Else
                lblCopy.Visible = False
            End If
        End If
        ' The group name is again matched as a substring of Warlock's name. That branch splits
        ' mTaxRate evenly, so a rate of 18 gives SGST 9 and CGST 9, while other groups show the
        ' whole rate on the first label and 0 on the second.
        If Common.EnumGroupOfComapny.Warlock.ToString.Contains(compName) Then
            lblTax1.Text = gResourcesInvoice.GetString("InvoicePrintSGST") & Common.ObjectToString(CurrentActiveReports.mTaxRate / 2)
            lblTax2.Text = gResourcesInvoice.GetString("InvoicePrintCGST") & Common.ObjectToString(CurrentActiveReports.mTaxRate / 2)
        Else
            lblTax1.Text = gResourcesInvoice.GetString("InvoicePrintTax1") & Common.ObjectToString(CurrentActiveReports.mTaxRate)
            lblTax2.Text = gResourcesInvoice.GetString("InvoicePrintTax2") & "0"
        End If


        ' vbProperCase upper-cases the first letter of each word and lower-cases the rest, so "NEW
        ' TRADERS" prints as "New Traders".
        txSupplierName.Text = StrConv(CurrentActiveReports.mSupplierName, vbProperCase)
        txSupplierAddressLine1.Text = CurrentActiveReports.mSupplierAddress1
        ' CanGrow is only ever switched on here, never back off, so a second address line can push
        ' the line below it down.
        If CurrentActiveReports.mSupplierAddress2 <> "" Then
            txSupplierAddressLine2.CanGrow = True
        End If
        txSupplierAddressLine2.Text = CurrentActiveReports.mSupplierAddress2
        txSupplierAddressLine3.Text = CurrentActiveReports.mSupplierCityState & " " & CurrentActiveReports.mSupplierZip

        ' Company 0 shows the supplier GST number for now, but the GST block further down can hide
        ' txGSTNo again for groups other than Torlenex and Callevan.
        If gObjClass.Company = 0 Then
            txGSTNo.Text = CurrentActiveReports.mSupplierGSTNo
        Else
            txGSTNo.Visible = False
        End If


        ' The detail lines and the footer are placed at fixed coordinates in report units whatever
        ' the group, before the group-specific moves below.
        lnDetails.X2 = 7.6875
        lnDTD.X2 = 7.6875
        txFooter.X = 4.375

        ' pbMireRo is hidden for every group. Only the Gucci, Vesace and Bally layout moves the
        ' VIN, way bill and bilty fields; other groups go back to SetLeftDefault.
        Select Case Common.gObjClass.GroupEnumCompany

            ' These groups get explicit X positions for the VIN, way bill and bilty fields instead
            ' of the defaults applied by SetLeftDefault.
            Case Common.EnumGroupOfComapny.Gucci, _
                  Common.EnumGroupOfComapny.Vesace, _
                  Common.EnumGroupOfComapny.Bally
                pbMireRo.Visible = False

                tbxVINValues.X = 3.56
                lblVIN.X = 2.063
                lblTitle.X = 0.688

                tbxWayBillNoValue.X = 3.63

                lblWayBill.X = 4.31

                tbxBiltyDate.X = 4.25

                lblBiltyDate.X = 3.313

                tbxBiltyNoValue.X = 0.813

                lblBiltyNo.X = 0.125

            Case Else
                pbMireRo.Visible = False
                SetLeftDefault()
        End Select

        ' This label text may be set again to the same resource in the mixed-payment block further
        ' down.
        lblRuppeReceipt.Text = gResourcesUI.GetString("RupeesInCurrentCurrency")

        ' This block fixes the final text of the tax labels on every path, replacing what the
        ' earlier split set. States are compared with Equals, so any difference at all between
        ' supplier and customer billing state counts as inter-state.
        If Common.gObjClass.Company = 0 Then

            ' IndexOf = -1 means the group name is not found inside Warlock's name. In that case,
            ' for Company 0, the labels keep their designer visibility because Visible is not set
            ' on this branch.
            If (EnumCompanyGop.Warlock.ToString.IndexOf(Common.gObjClass.GroupEnumCompany.ToString) = -1) Then

                ' Inter-state sale: the full mIGSTtax goes on the first pair of labels and the
                ' second pair is blanked. Within one state the same rate is halved, so 18 shows as
                ' 9 on each of the four labels.
                If Not CurrentActiveReports.mSupplierBillingState.Equals(CurrentActiveReports.mCustomerBillingState) Then
                    lblTax1.Text = gResourcesInvoice.GetString("InvoicePrintIGST") & Common.ObjectToString(CurrentActiveReports.mIGSTtax)
                    lblTax1M.Text = gResourcesInvoice.GetString("InvoicePrintTax1M") & Common.ObjectToString(CurrentActiveReports.mIGSTtax)
                    lblTax2.Text = ""
                    lblTax2M.Text = ""
                Else
                    lblTax1.Text = gResourcesInvoice.GetString("InvoicePrintSGST") & Common.ObjectToString(CurrentActiveReports.mIGSTtax / 2)
                    lblTax1M.Text = gResourcesInvoice.GetString("InvoicePrintTax1M1") & Common.ObjectToString(CurrentActiveReports.mIGSTtax / 2)
                    lblTax2.Text = gResourcesInvoice.GetString("InvoicePrintCGST") & Common.ObjectToString(CurrentActiveReports.mIGSTtax / 2)
                    lblTax2M.Text = gResourcesInvoice.GetString("InvoicePrintTax2M1") & Common.ObjectToString(CurrentActiveReports.mIGSTtax / 2)
                End If

            Else
                ' For the Warlock-matching groups, same-state receipts print mSGSTtax unchanged on
                ' both the SGST and CGST labels rather than halving mIGSTtax. All four labels are
                ' then forced visible.
                If Not CurrentActiveReports.mSupplierBillingState.Equals(CurrentActiveReports.mCustomerBillingState) Then
                    lblTax1.Text = gResourcesInvoice.GetString("InvoicePrintIGST") & Common.ObjectToString(CurrentActiveReports.mIGSTtax)
                    lblTax1M.Text = gResourcesInvoice.GetString("InvoicePrintTax1M") & Common.ObjectToString(CurrentActiveReports.mIGSTtax)
                    lblTax2.Text = ""
                    lblTax2M.Text = ""
                Else
                    lblTax1.Text = gResourcesInvoice.GetString("InvoicePrintSGST") & Common.ObjectToString(CurrentActiveReports.mSGSTtax)
                    lblTax1M.Text = gResourcesInvoice.GetString("InvoicePrintTax1M1") & Common.ObjectToString(CurrentActiveReports.mSGSTtax)
                    lblTax2.Text = gResourcesInvoice.GetString("InvoicePrintCGST") & Common.ObjectToString(CurrentActiveReports.mSGSTtax)
                    lblTax2M.Text = gResourcesInvoice.GetString("InvoicePrintTax2M1") & Common.ObjectToString(CurrentActiveReports.mSGSTtax)

                End If
                lblTax1.Visible = True
                lblTax1M.Visible = True
                lblTax2.Visible = True
                lblTax2M.Visible = True

            End If

        Else

            ' For any Company other than 0, the billing states are not compared. mIGSTtax is
            ' always split in half across SGST and CGST, and all four labels are shown.
            lblTax1.Text = gResourcesInvoice.GetString("InvoicePrintSGST") & Common.ObjectToString(CurrentActiveReports.mIGSTtax / 2)
            lblTax1M.Text = gResourcesInvoice.GetString("InvoicePrintTax1M1") & Common.ObjectToString(CurrentActiveReports.mIGSTtax / 2)
            lblTax2.Text = gResourcesInvoice.GetString("InvoicePrintCGST") & Common.ObjectToString(CurrentActiveReports.mIGSTtax / 2)
            lblTax2M.Text = gResourcesInvoice.GetString("InvoicePrintTax2M1") & Common.ObjectToString(CurrentActiveReports.mIGSTtax / 2)

            lblTax1.Visible = True
            lblTax1M.Visible = True
            lblTax2.Visible = True
            lblTax2M.Visible = True


        End If
        ' mPaymentDetails stays empty unless the branch below runs. It later prefixes the
        ' reel-details cell of the table.
        Dim mPaymentDetails As String = String.Empty
        ' The payment type must begin with the MixPayment resource text, compared
        ' case-insensitively, and at least one of the two lists must be non-empty. And/Or do not
        ' short-circuit, so both Count calls are always evaluated.
        If CurrentActiveReports.mPaymentType.ToUpper.IndexOf(Common.gResourcesUI.GetString("MixPayment").ToUpper) = 0 And (CurrentActiveReports.mPaymode.Count > 0 Or CurrentActiveReports.mPaymentRemark.Count > 0) Then
            Dim mCashPayment As String = String.Empty
            mCashPayment = String.Format("{0}{1}{2}{3}", Common.gResourcesUI.GetString("Cash"), ":", Common.gResourcesUI.GetString("Rupees"), CurrentActiveReports.mCashPayment)
            ' If removing the fixed "Cash:Rupees" prefix leaves nothing, then mCashPayment added
            ' no text and the whole cash part is dropped. The cheque part is tested the same way
            ' just below.
            mCashPayment = IIf(mCashPayment.Replace(Common.gResourcesUI.GetString("Cash") & ":" & Common.gResourcesUI.GetString("Rupees"), "") = "", "", mCashPayment)
            Dim mChequePayment As String = String.Empty
            mChequePayment = String.Format("{0}{1}{2}", Common.gResourcesUI.GetString("Cheque/DDAmount"), ":", CurrentActiveReports.mChequePayment)
            mChequePayment = IIf(mChequePayment.Replace(Common.gResourcesUI.GetString("Cheque/DDAmount") & ":", "") = "", "", mChequePayment)
            ' With both parts present the result is "cash part/cheque part" plus a line break;
            ' with one part present, only that part plus a line break. With neither part present
            ' the result is just the line break, because an empty cheque part is still followed by
            ' vbCrLf.
            If mCashPayment <> String.Empty And mChequePayment <> String.Empty Then
                mPaymentDetails = String.Format("{0}{1}{2}{3}", mCashPayment, "/", mChequePayment, vbCrLf)
            Else
                mPaymentDetails = IIf(mCashPayment = String.Empty, mChequePayment & vbCrLf, mCashPayment & vbCrLf)
            End If
        End If


        ' There are four cases on the two flags. A second name, an external description, or both
        ' joined by ", " become the second text for GetDoubleLineString, which is given
        ' txItemName's font name, size and width. With neither flag set, the plain item name is
        ' used.
        Dim lblItemNameStr As String = String.Empty
        If CurrentActiveReports.m2ndItemNameAvailable = True And CurrentActiveReports.mIsItemDescriptionExternalReport = False Then
            lblItemNameStr = CommonUI.GetDoubleLineString(txItemName.Font.Name, txItemName.Font.Size, _
                                                                        txItemName.Size.Width, _
                                                                        CurrentActiveReports.mItemName, _
                                                                        CurrentActiveReports.m2ndItemName)
        ElseIf CurrentActiveReports.m2ndItemNameAvailable = False And CurrentActiveReports.mIsItemDescriptionExternalReport = True Then
            lblItemNameStr = CommonUI.GetDoubleLineString(txItemName.Font.Name, txItemName.Font.Size, _
                                                                        txItemName.Size.Width, _
                                                                        CurrentActiveReports.mItemName, _
                                                                        CurrentActiveReports.mItemDescriptionExternalReport)
        ElseIf CurrentActiveReports.m2ndItemNameAvailable = True And CurrentActiveReports.mIsItemDescriptionExternalReport = True Then
            lblItemNameStr = CommonUI.GetDoubleLineString(txItemName.Font.Name, txItemName.Font.Size, _
                                                                        txItemName.Size.Width, _
                                                                        CurrentActiveReports.mItemName, _
                                                                        CurrentActiveReports.m2ndItemName & ", " & CurrentActiveReports.mItemDescriptionExternalReport)
        Else
            lblItemNameStr = CurrentActiveReports.mItemName
        End If

        ' Here the group must equal Warlock exactly, unlike the substring tests above.
        ' mPaymentTerm 0 prints Cash and 1 prints Credit; any other value leaves lblPaymentTerm
        ' unchanged.
        If Common.gObjClass.GroupEnumCompany = Common.EnumGroupOfComapny.Warlock Then
            Select Case CurrentActiveReports.mPaymentTerm
                Case 0
                    lblPaymentTerm.Text = Common.gResourcesUI.GetString("Cash")
                Case 1
                    lblPaymentTerm.Text = Common.gResourcesUI.GetString("Credit")
            End Select
        Else
            ' Other groups compare mPaymentMode with the Cash and Credit resource texts, ignoring
            ' case. A mode matching neither leaves the label as designed.
            Select Case CurrentActiveReports.mPaymentMode.ToUpper
                Case gResourcesUI.GetString("Cash").ToUpper
                    lblPaymentTerm.Text = Common.gResourcesUI.GetString("Cash")
                Case gResourcesUI.GetString("Credit").ToUpper
                    lblPaymentTerm.Text = Common.gResourcesUI.GetString("Credit")

            End Select
        End If


        If CurrentActiveReports.mPONumber <> "" Then
            tbxPONo.Text = CurrentActiveReports.mPONumber
        Else
            tbxPONo.Text = ""
        End If

        ' A new Font is built from the same family with the configured customer-name size. The
        ' two-argument Font constructor uses the regular style, so only the family carries over
        ' from the designer font.
        tbxCustomerName.Font = New Font(tbxCustomerName.Font.Name, CurrentActiveReports.mFontSizeCustomerName)


        tbxCustomerName.Text = StrConv(CurrentActiveReports.mCustomerName, vbProperCase)
        Dim address1Arr As String()
        ' The first address line is reformatted only when splitting on commas gives exactly two
        ' parts. For example, "12 MAIN ROAD,SECTOR 5" prints as "12 Main Road,SECTOR 5", so only
        ' the part before the comma is proper-cased. With no comma, or with two or more commas,
        ' the text prints unchanged.
        address1Arr = CurrentActiveReports.mCustomerAddress1.Split(",")
        If address1Arr.Length <> 2 Then
            txCustomerAddressLine1.Text = CurrentActiveReports.mCustomerAddress1
        Else
            txCustomerAddressLine1.Text = ""
            txCustomerAddressLine1.Text = StrConv(address1Arr(0).ToString, vbProperCase) & "," & address1Arr(1).ToString
        End If

        txCustomerAddressLine2.Text = StrConv(CurrentActiveReports.mCustomerAddress2 _
                                              & " " & CurrentActiveReports.mCustomerCity & " " _
                                               & CurrentActiveReports.mCustomerState & " " _
                                                & CurrentActiveReports.mCustomerPinCode, vbProperCase)


        txNumber.Text = CurrentActiveReports.mReceiptNumber
        txDate.Text = Common.DateTimetoString(CurrentActiveReports.mBillDate)
        txAmount.Text = Common.DecimalToString(CurrentActiveReports.mNetAmount)
        ' Customer and supplier GST numbers print only for Company 0 in the Torlenex and Callevan
        ' groups; everywhere else this hides txGSTNo again even if it was filled above.
        If gObjClass.Company = 0 Then
            If Common.gObjClass.GroupEnumCompany = Common.EnumGroupOfComapny.Torlenex Or Common.gObjClass.GroupEnumCompany = Common.EnumGroupOfComapny.Callevan Then
                tbxCustomerGSTNo.Text = CurrentActiveReports.mCustomerGSTNo
                txGSTNo.Text = CurrentActiveReports.mSupplierGSTNo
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

        ' The table is emptied and rebuilt on each Format event, so rows from a previous header do
        ' not accumulate.
        tblInvoiceDetails.Rows.Clear()
        invoiceRow = CurrentActiveReports.mInvoiceEntrysData

        ' The resource string is compared with and converted to a number at run time. The loop
        ' runs from 0 through N inclusive, so N = 2 adds three rows. A field is written only on
        ' the pass whose index equals its configured row number, which is after that row has been
        ' added. A field whose configured row is greater than N is never written.
        If cResources.GetString("InvoiceDetailsDataColumnLineCountAddition") > 0 Then
            For lintRowCount As Integer = 0 To cFun.CInt(cResources.GetString("InvoiceDetailsDataColumnLineCountAddition"))
                tblInvoiceDetails.Rows.Add()

                If (cFun.CInt(cResources.GetString("InvoiceDetailsDataColumnSrNoAdditionRowNo")) = lintRowCount) Then

                    ' Sr. No is written to its configured row on the matching pass. Like every
                    ' field here it reads invoiceRow(0), so the table needs at least one entry.
                    tblInvoiceDetails(cFun.CInt(cResources.GetString("InvoiceDetailsDataColumnSrNoAdditionRowNo")), cFun.CInt(cResources.GetString("InvoiceDetailsDataColumnSrNoAdditionColumnNo"))).Value = invoiceRow(0).InvoiceSrNo.ToString 'Sr. No

                End If

                If (cFun.CInt(cResources.GetString("InvoiceDetailsDataColumnItemNameAdditionRowNo")) = lintRowCount) Then

                    tblInvoiceDetails(cFun.CInt(cResources.GetString("InvoiceDetailsDataColumnItemNameAdditionRowNo")), cFun.CInt(cResources.GetString("InvoiceDetailsDataColumnItemNameAdditionColumnNo"))).Value = lblItemNameStr 'Item Name

                End If

                If (cFun.CInt(cResources.GetString("InvoiceDetailsDataColumnHSNCodeAdditionRowNo")) = lintRowCount) Then

                    ' The HSN code comes from the customer-level value when misHSNnoInCustomer is
                    ' set, and otherwise from the item-level value.
                    tblInvoiceDetails(cFun.CInt(cResources.GetString("InvoiceDetailsDataColumnHSNCodeAdditionRowNo")), cFun.CInt(cResources.GetString("InvoiceDetailsDataColumnHSNCodeAdditionColumnNo"))).Value = If(CurrentActiveReports.misHSNnoInCustomer = True, CurrentActiveReports.mHSNNo, CurrentActiveReports.mHSNNoItem) ' HSNNo Code

                End If

                If (cFun.CInt(cResources.GetString("InvoiceDetailsDataColumnQtyAdditionRowNo")) = lintRowCount) Then

                    tblInvoiceDetails(cFun.CInt(cResources.GetString("InvoiceDetailsDataColumnQtyAdditionRowNo")), cFun.CInt(cResources.GetString("InvoiceDetailsDataColumnQtyAdditionColumnNo"))).Value = Common.DecimalToQtyString(invoiceRow(0).InvoiceQuantity) 'Quantity
                End If

                If (cFun.CInt(cResources.GetString("InvoiceDetailsDataColumnRateAdditionRowNo")) = lintRowCount) Then
                    tblInvoiceDetails(cFun.CInt(cResources.GetString("InvoiceDetailsDataColumnRateAdditionRowNo")), cFun.CInt(cResources.GetString("InvoiceDetailsDataColumnRateAdditionColumnNo"))).Value = Common.DecimalToRateString(invoiceRow(0).InvoiceItemRate) 'Rate
                End If

                If (cFun.CInt(cResources.GetString("InvoiceDetailsDataColumnReelDetailsAdditionRowNo")) = lintRowCount) Then
                    ' The reel-details cell always starts with the payment-detail prefix built
                    ' earlier. It then adds punching dimensions for the PunchingDimentions spec
                    ' type, or the paper size for any other type, but only when the matching
                    ' availability flag is True.
                    If CurrentActiveReports.mItemSpecType = cLetterGOP.ItemSpecColumn.PunchingDimentions Then

                        If CurrentActiveReports.mIsPunchingDimentionsAvailable = True Then
                            tblInvoiceDetails(cFun.CInt(cResources.GetString("InvoiceDetailsDataColumnReelDetailsAdditionRowNo")), cFun.CInt(cResources.GetString("InvoiceDetailsDataColumnReelDetailsAdditionColumnNo"))).Value = mPaymentDetails & CurrentActiveReports.mPunchingDimentions ' specification
                        Else
                            tblInvoiceDetails(cFun.CInt(cResources.GetString("InvoiceDetailsDataColumnReelDetailsAdditionRowNo")), cFun.CInt(cResources.GetString("InvoiceDetailsDataColumnReelDetailsAdditionColumnNo"))).Value = mPaymentDetails
                        End If

                    Else

                        If CurrentActiveReports.mIsPaperSizeAvailable = True Then
                            tblInvoiceDetails(cFun.CInt(cResources.GetString("InvoiceDetailsDataColumnReelDetailsAdditionRowNo")), cFun.CInt(cResources.GetString("InvoiceDetailsDataColumnReelDetailsAdditionColumnNo"))).Value = mPaymentDetails & CurrentActiveReports.mPaperSize ' specification
                        Else
                            tblInvoiceDetails(cFun.CInt(cResources.GetString("InvoiceDetailsDataColumnReelDetailsAdditionRowNo")), cFun.CInt(cResources.GetString("InvoiceDetailsDataColumnReelDetailsAdditionColumnNo"))).Value = mPaymentDetails
                        End If

                    End If

                End If


                If (cFun.CInt(cResources.GetString("InvoiceDetailsDataColumnAmountAdditionRowNo")) = lintRowCount) Then

                    tblInvoiceDetails(cFun.CInt(cResources.GetString("InvoiceDetailsDataColumnAmountAdditionRowNo")), cFun.CInt(cResources.GetString("InvoiceDetailsDataColumnAmountAdditionColumnNo"))).Value = Common.DecimalToString(invoiceRow(0).InvoiceItemAmount) 'amount
                End If


            Next
        End If


        ' This addresses Rows(0).Cells(3) directly. It therefore needs the loop above to have
        ' added at least one row with four cells, which only happens when the configured line
        ' count is 0 or more.
        tblInvoiceDetails.Rows(0).Cells(3).Style.Alignment = DataDynamics.ActiveReports.Document.Alignment.Far

        txTotalAmount.Text = Common.DecimalToString(CurrentActiveReports.mTotalAmount)


        txAmtInWords.Text = CommonUI.AmountInWords(CurrentActiveReports.mInWord)

        ' Unlike the prefix test used for mPaymentDetails, this Case needs mPaymentType to equal
        ' the MixPayment text exactly, including case. Both inner branches build the same cheque
        ' columns.
        Select Case CurrentActiveReports.mPaymentType
            Case Common.gResourcesUI.GetString("MixPayment")

                Select Case Common.gObjClass.GroupEnumCompany
                    Case Common.EnumGroupOfComapny.Torlenex, _
                         Common.EnumGroupOfComapny.Lannono, _
                         Common.EnumGroupOfComapny.Gemini, _
                         Common.EnumGroupOfComapny.Teltalor
                        ' When mPaymode is empty, only tbxAmount is cleared and the other
                        ' mixed-payment labels keep their designer text.
                        If CurrentActiveReports.mPaymode.Count > 0 Then
                            If (cResources.GetString("InvoiceMixPaymentEnable") = 0) Then
                                lblMixCash.Text = gResourcesInvoice.GetString("Cash") & ":" & gResourcesUI.GetString("Rupees")

                                ' Remarks and cheque amounts are joined line by line in parallel,
                                ' so line k of tbxcheque pairs with line k of tbxAmount.
                                ' mChequeAmount needs at least as many entries as mPaymentRemark,
                                ' or Item(strIndex) throws. An empty entry while the text so far
                                ' is empty adds no line.
                                Dim strPaymentList As List(Of String) = CurrentActiveReports.mPaymentRemark
                                Dim strPaymentAmountList As List(Of String) = CurrentActiveReports.mChequeAmount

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
                                ' Unlike the mPaymentDetails cash text, the cash amount here is
                                ' formatted through DecimalToString.
                                tbxCashPayment.Text = gResourcesInvoice.GetString("Cash") & ":" & gResourcesUI.GetString("Rupees") & Common.DecimalToString(CurrentActiveReports.mCashPayment) & vbNewLine

                                lblMixCheque.Text = gResourcesInvoice.GetString("Cheque/DDAmount") & ":"

                                tbxAmount.Text = strPaymentAmount.ToString()

                                tbxcheque.Text = strPaymentString.ToString()

                                lblRuppeReceipt.Text = gResourcesUI.GetString("RupeesInCurrentCurrency")

                            End If
                        Else
                            tbxAmount.Text = ""
                        End If
                    Case Else
                        ' This runs the same steps as the branch above, for every other group.
                        If CurrentActiveReports.mPaymode.Count > 0 Then
                            If (cResources.GetString("InvoiceMixPaymentEnable") = 0) Then
                                lblMixCash.Text = gResourcesInvoice.GetString("Cash") & ":" & gResourcesUI.GetString("Rupees")

                                Dim strPaymentList As List(Of String) = CurrentActiveReports.mPaymentRemark
                                Dim strPaymentAmountList As List(Of String) = CurrentActiveReports.mChequeAmount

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
                                tbxCashPayment.Text = gResourcesInvoice.GetString("Cash") & ":" & gResourcesUI.GetString("Rupees") & Common.DecimalToString(CurrentActiveReports.mCashPayment) & vbNewLine

                                lblMixCheque.Text = gResourcesInvoice.GetString("Cheque/DDAmount") & ":"

                                tbxAmount.Text = strPaymentAmount.ToString()

                                tbxcheque.Text = strPaymentString.ToString()

                                lblRuppeReceipt.Text = gResourcesUI.GetString("RupeesInCurrentCurrency")

                            End If
                        Else
                            tbxAmount.Text = ""
                        End If
                End Select

        End Select

        ' The group name is matched as a substring of OPG's name. Only the Cash mode shows the
        ' cash amount in words. Groups that do not match hide all six cash, cheque and credit
        ' labels, although the cheque block below can make lblChequeno visible again.
        If InStr(EnumGroupOfComapny_Common.OPG.ToString, Common.gObjClass.GroupEnumCompany.ToString) > 0 Then
            lblCash.Text = Common.gResourcesUI.GetString("PayCurrency") + ":"
            Select Case CurrentActiveReports.mPaymentMode.ToUpper
                Case Common.gResourcesUI.GetString("Cash").ToUpper
                    lblCashPayment.Visible = True
                    lblCash.Visible = True
                    lblCashPayment.Text = CommonUI.AmountInWords(CurrentActiveReports.mCashPayment)
                Case Common.gResourcesUI.GetString("Credit").ToUpper
                    lblCashPayment.Visible = False
                    lblCash.Visible = False

                Case Else
                    lblCashPayment.Visible = False
                    lblCash.Visible = False

            End Select
        Else
            lblCashPayment.Visible = False
            lblCash.Visible = False
            lblCheque.Visible = False
            lblChequeno.Visible = False
            lblCredit.Visible = False
            lblCreditAmount.Visible = False
        End If

        ' The cheque-number join below builds strChequeNumber the same way as the mixed-payment
        ' lists. The label text itself is built separately in the second loop.
        If (CurrentActiveReports.mChequeNo.Count > 0) Then

            Dim strChequeNoList As List(Of String) = CurrentActiveReports.mChequeNo

            Dim strChequeNumber As String = String.Empty

            For strIndex As Integer = 0 To strChequeNoList.Count - 1

                If Not strChequeNumber.ToString().Equals(String.Empty) AndAlso Not strChequeNumber Is Nothing Then
                    strChequeNumber = strChequeNumber & vbNewLine & strChequeNoList.Item(strIndex)
                Else
                    strChequeNumber = strChequeNoList.Item(strIndex)
                End If

            Next

            strChequeNumber = strChequeNumber.ToString()

            lblChequeno.Visible = True
            lblChequeno.Text = String.Empty
            Dim strAmountList As List(Of String) = CurrentActiveReports.mChequeAmount
            Dim stActualAmount As String = String.Empty
            Dim stCheque As String = String.Empty
            Dim stDate As String = String.Empty
            Dim stBank As String = String.Empty
            Dim stBranch As String = String.Empty
            ' mChequeAmount, mChequeDate, mBankName and mChequeBranch are indexed by the same
            ' position as mChequeNo. Each must hold at least as many entries as mChequeNo, or Item
            ' throws.
            For strIndex As Integer = 0 To strChequeNoList.Count - 1
                stActualAmount = strAmountList.Item(strIndex)
                stCheque = strChequeNoList.Item(strIndex)
                stDate = CurrentActiveReports.mChequeDate.Item(strIndex)
                stBank = CurrentActiveReports.mBankName.Item(strIndex)
                stBranch = CurrentActiveReports.mChequeBranch.Item(strIndex)

                ' Each cheque goes on its own line; each reads as "amount
                ' (number,date,bank,branch)".
                If Not lblChequeno.Text.ToString().Equals(String.Empty) AndAlso Not lblChequeno.Text Is Nothing Then

                    lblChequeno.Text = lblChequeno.Text & vbNewLine & stActualAmount & " " & "(" & stCheque & "," & stDate & "," & stBank & "," & stBranch & ")"

                Else
                    lblChequeno.Text = stActualAmount & " " & "(" & stCheque & "," & stDate & "," & stBank & "," & stBranch & ")"
                End If

            Next
            ' Allowing the label to both shrink and grow lets its height follow the number of
            ' cheque lines.
            lblChequeno.CanShrink = True
            lblChequeno.CanGrow = True

        Else
            lblChequeno.Visible = False
        End If

        ' This compares with the literal "Credit" upper-cased, not with the Credit resource used
        ' in the payment-term test above. Credit receipts show the net amount, rounded with the
        ' InvoiceAmount rule, in words.
        If CurrentActiveReports.mPaymentMode.ToUpper = ("Credit").ToUpper Then
            lblCreditInclusive.Visible = True
            lblCreditInclusive.Text = CommonUI.AmountInWords(Common.RoundOffDecimalNumbers(CurrentActiveReports.mNetAmount, Common.cOprTypeEnum.InvoiceAmount))

        Else
            lblCreditInclusive.Visible = False
            lblCreditAmount.Visible = False
            lblCredit.Visible = False
        End If

        ' The footer line starts flat at 6.75; its end is moved further down below.
        lnFooter.Y1 = 6.75
        lnFooter.Y2 = 6.75

        txText.Top = 6.75 + (2 * (0.1875))
        txComapnyname.Top = 6.75 + (2 * (0.1875))

        txAddInfo.X = 5.0 + 15 / 100
        txNumber.X = 5.0 + 15 / 100
        txAmount.X = 5.0 + 15 / 100
        txDate.X = 5.0 + 15 / 100

        ' These tops replace the ones set just above, so the final position is 6.75 + 0.08 × 3 =
        ' 6.99, not 7.125.
        txText.Top = lnFooter.Y1 + (0.08 * 3)
        txComapnyname.Top = lnFooter.Y1 + (0.08 * 3)

        ' Y2 becomes 6.75 + 0.08 + 0.75 = 7.58, so the line spans the footer block instead of
        ' staying flat.
        lnFooter.Y2 = lnFooter.Y1 + 0.08 + (0.25 * 3)

        ' Date, amount, number and additional info all sit at 6.83, just below the line start, in
        ' the 5.15 column set above.
        txDate.Top = lnFooter.Y1 + 0.08
        txAmount.Top = lnFooter.Y1 + 0.08
        txNumber.Top = lnFooter.Y1 + 0.08
        txAddInfo.Top = lnFooter.Y1 + 0.08

        ' The amount in words is chunked to fit txInWordLine1 using its font and width passed
        ' through CommonConvertByResource. The two numeric arguments evaluate to 48 and 80.
        txInWordLine1.Text = CommonUI.TextChunks(txInWordLine1.Font.Name,
                                                 Common.CommonConvertByResource(txInWordLine1.Font.Size),
                                                 Common.CommonConvertByResource(txInWordLine1.Size.Width),
                                                 CommonUI.AmountInWords(CurrentActiveReports.mInWord),
                                                 24 * 2,
                                                 40 * 2,
                                                 False)

        ' The width is set after TextChunks has already used the old width to split the text.
        txInWordLine1.Width = 6.124

    End Sub

    ''' <summary>
    ''' Puts the title and the VIN, way bill and bilty fields back at their layout positions.
    ''' </summary>
    Private Sub SetLeftDefault()
        ' Each label and value is placed on a left edge of 0, 2.5 or 5.0.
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
