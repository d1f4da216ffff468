' Fills the totals area of the invoice report when it starts, copying figures from the open
' invoice forms into report text boxes. Amounts arrive as text and are converted implicitly,
' rounded to two decimals, and often multiplied by a currency rate before display. Several rounded
' amounts are also passed to NumToStringArabic with a currency symbol, and labels come from
' GetTrsltn keys. Values from frmInvBillDetail fill the main totals, values from frmInvBill fill
' the cash totals, and BXGeneralSettings finally decides whether the buy and sell price cells and
' their titles are shown.
Partial Public Class arInvBillA4
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Non-numeric text in any source box makes the implicit conversions below throw, which stops
    ''' the report from starting.
    ''' </summary>
    Private Sub HandleReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart

        Dim Frm As frmInvBillDetail = frmInvBillDetail

        With frmInvBill

            ' Inside this inner block a leading dot means Frm; once it closes, dots refer to
            ' frmInvBill again.
            With Frm

                Me.txtInvCurr.Text = Math.Round(.txtInvTotalBeforDisc.Text, 2)
                Me.txtInvDisValue.Text = Math.Round(.txtTotalDiscValue.Text, 2)

                Me.txtInvAllTotalAfterDisc.Text = Math.Round(.txtInvTotalAftertDisc.Text, 2)
                ' The text is split at the decimal point so its whole-number part can be tested,
                ' e.g. "0.75" gives {"0","75"}.
                Dim invBuyPrice As String() = .txtInvBuyPrice.Text.Split(".")
                ' AndAlso matters: for empty text the split yields {""}, and comparing that to 0
                ' would throw. Only prices under one, such as 0.75, are shown; "3.5" leaves the
                ' box blank.
                If .txtInvBuyPrice.Text <> "" AndAlso (invBuyPrice(0)) = 0 Then
                    Me.txtInvbuyDel.Text = Math.Round(.txtInvBuyPrice.Text, 2)
                Else
                    Me.txtInvbuyDel.Text = ""
                End If

                If .chkBuyPrice.Checked Then
                    ' When the buying currency is "€", the foreign-currency amount and its symbol
                    ' are used; otherwise the invoice buy price and invoice currency. Empty text
                    ' is swapped for "0" so Math.Round gets a number.
                    If IsEmptyThenNull(.txtBuyCurr.Text) = "€" Then
                        Me.txtbuyprice.Text = Math.Round(If(IsEmptyThenNull(.txtBuyForCurr.Text) = "", "0", .txtBuyForCurr.Text), 2)
                        Me.txtbuycur.Text = .txtBuyCurr.Text
                    Else
                        Me.txtbuyprice.Text = Math.Round(IIf(IsEmptyThenNull(.txtInvBuyPrice.Text) = "", "0", .txtInvBuyPrice.Text), 2)
                        Me.txtbuycur.Text = .txtInvCurrancy.Text
                    End If
                Else
                    ' A single space blanks the box rather than leaving it empty.
                    Me.txtbuyprice.Text = " "
                End If

                ' Same choice as the buy price, using the selling-side fields and the market
                ' price.
                If .chkSellPrice.Checked Then
                    If IsEmptyThenNull(.txtSellCurr.Text) = "€" Then
                        Me.txtsellprice.Text = Math.Round(If(IsEmptyThenNull(.txtSellforCurr.Text) = "", "0", .txtSellforCurr.Text), 2)
                        Me.txtbuycur.Text = .txtSellCurr.Text
                    Else
                        Me.txtsellprice.Text = Math.Round(IIf(IsEmptyThenNull(.txtInvMarketingPrice.Text) = "", "0", .txtInvMarketingPrice.Text), 2)
                        Me.txtbuycur.Text = .txtInvCurrancy.Text
                    End If
                Else
                    Me.txtsellprice.Text = " "
                End If

                ' Total before discount times the currency rate, e.g. 100 at rate 3.75 gives
                ' 375.00.
                Me.txtInvcurrancy.Text = Math.Round(.txtInvTotalBeforDisc.Text * .txtcurrancyrate.Text, 2)
                Me.txtArabicinvcurrancy.Text = NumToStringArabic(Me.txtInvcurrancy.Text, .txtCurrencysym.Text, BooleanEnum.False)

                ' Builds one discount sentence for whichever of percent, value or slice is
                ' checked; if none is checked the box keeps its previous text.
                If IsChecked(.chkdiscount) Then
                    If IsChecked(.radioPercent) Then
                        ' The test compares text, so only exactly "0" suppresses the sentence;
                        ' "0.00" still produces it. Math.Abs shows a negative discount as
                        ' positive.
                        Me.txtOrderArabicDiscount.Text = IIf(.txtPercentValue.Text <> "0", GetTrsltn("DiscCulc") + " " + .txtCurrencysym.Text + " " _
                                                + CStr(Math.Abs(.txtTotalDiscValue.Text)) + " " + GetTrsltn("This") + " " + CStr(Math.Abs(.txtPercentValue.Text)) + " ", "")
                    ElseIf IsChecked(.radioValue) Then
                        Me.txtOrderArabicDiscount.Text = IIf(.txtORDERDISCOUNTVALUE.Text <> "0", GetTrsltn("DiscCulc") + " " + .txtCurrencysym.Text + " " _
                                                + CStr(Math.Abs(.txtTotalDiscValue.Text)) + " " + GetTrsltn("Currency") + " " + CStr(Math.Abs(.txtORDERDISCOUNTVALUE.Text)) + " ", "")
                    ElseIf IsChecked(.rdSlice) Then
                        Me.txtOrderArabicDiscount.Text = IIf(.txtOrderSliceQTY.Text <> "0", GetTrsltn("DiscCulc") + " " + .txtCurrencysym.Text + " " _
                                                + CStr(Math.Abs(.txtTotalDiscValue.Text)) + " " + GetTrsltn("DiscSlice") + " " + CStr(Math.Abs(.txtOrderQTYValue.Text)) + " " + CStr(Math.Abs(.txtOrderSliceQTY.Text)) + " " + GetTrsltn("Slice"), "")
                    End If
                Else
                    Me.txtOrderArabicDiscount.Text = ""
                End If

                Dim beforeCurrencyconvert As Decimal = .txtInvTotal.Text
                ' Applies both rates in turn, e.g. 200 × 1.1 × 3.75 = 825.00.
                Me.txtDestinationcurr.Text = Math.Round(beforeCurrencyconvert * .txtCntcurrencyRate.Text * .txtcurrancyrate.Text, 2)
                Me.txtArbInvCnvCurr.Text = NumToStringArabic(Me.txtDestinationcurr.Text, .txtSellCurr.Text, BooleanEnum.False)




                Me.txtTotalVAT.Text = Math.Round(.txtInvTotalTax.Text * .txtcurrancyrate.Text, 2)
                Me.txtArabicTotalVAT.Text = NumToStringArabic(Me.txtTotalVAT.Text, .txtCurrencysym.Text, BooleanEnum.False)


                ' Or evaluates all three return checks. A return invoice adds the return-reason
                ' wording.
                If Queries.IsInvTransTypeCashReturn(.InvoiceTypeID) Or Queries.IsInvTransTypeVisaReturn(.InvoiceTypeID) Or Queries.IsInvTransTypeCreditReturn(.InvoiceTypeID) Then
                    ' Appends whatever txtArabicTotalAftdiscount holds at this moment.
                    Me.txtArabicTotwithTax.Text = GetTrsltn("Total") + " " + GetTrsltn("Reasonofreturn") + " " + GetTrsltn("afterdiscounttax") + " " + Me.txtArabicTotalAftdiscount.Text
                Else
                    Me.txtArabicTotwithTax.Text = GetTrsltn("Total") + " " + GetTrsltn("afterdiscounttax") + " " + Me.txtArabicTotalAftdiscount.Text
                End If

            End With

            ' Caption texts for the cash block, each built from GetTrsltn keys.
            Me.txtCashTax.Text = GetTrsltn("Tax")
            Me.txtCashdiscount.Text = GetTrsltn("Discount")

            Me.txtCashunit.Text = GetTrsltn("Curr")
            Me.txtCashSum.Text = GetTrsltn("SumItems")
            Me.txtCashTotValue.Text = GetTrsltn("Total") + " " + GetTrsltn("TotalValue")
            Me.txtCashTotalDisc.Text = GetTrsltn("Total") + " " + GetTrsltn("discount")
            Me.txtCashTotAfterDisc.Text = GetTrsltn("Total") + " " + GetTrsltn("afterdiscount")
            Me.txtCashTotaftertax.Text = GetTrsltn("Total") + " " + GetTrsltn("afterdiscounttax")

            ' Sum and discount are rounded as entered, while the later cash figures are multiplied
            ' by the rate, e.g. 50 at rate 2 gives 100.00.
            Me.txtInvCashTotalValue.Text = Math.Round(.txtOrderCashSum.Text, 2)
            Me.txtInvCashdiscount.Text = Math.Round(.txtOrderCashDisc.Text, 2)
            Me.txtInvCashTotalAfterDisc.Text = Math.Round(.txtOrderCashTotal.Text * .txtcurrancyrate.Text, 2)
            Me.txtinvCashAfterTax.Text = Math.Round(.txtOrderCashTotalWithTax.Text * .txtcurrancyrate.Text, 2)
            Me.txtinvCashTax.Text = Math.Round(.txtOrderCashTax.Text * .txtcurrancyrate.Text, 2)

            Me.txtCashCurrancy.Text = Math.Round(.txtOrderCurrancy.Text * .txtcurrancyrate.Text, 2)

            If IsChecked(.chkCurrency) Then
                ' Uses the report's own currency-symbol box, not the form's.
                Me.txtArabicinvCashcurrancy.Text = NumToStringArabic(Me.txtCashCurrancy.Text, Me.txtCurrencysym.Text, BooleanEnum.False)
            Else
                Me.txtArabicinvCashcurrancy.Text = ""
            End If

            If IsChecked(.chkdiscount) Then
                Me.txtCashOrderDiscValue.Text = Math.Round(.txtOrderCashDisc.Text * .txtcurrancyrate.Text, 2)
                ' Multiplying by 1 forces a numeric comparison, so "0.00" counts as zero here,
                ' unlike the text test used in the detail block.
                Me.txtOrderCashArabicDiscount.Text = If(.txtPercentValue.Text * 1 <> 0, GetTrsltn("DiscCulc") + " " + Me.txtCurrencysym.Text + " " _
                                        + CStr(Math.Abs(.txtOrderCashDisc.Text)) + " " + GetTrsltn("This") + " " + CStr(Math.Abs(.txtPercentValue.Text)) + " ", "")
            Else
                Me.txtCashOrderDiscValue.Text = ""
                Me.txtOrderCashArabicDiscount.Text = ""
            End If

            'Total VAT in arabic and english Cash
            Me.txtCashTotalVAT.Text = Math.Round(.txtOrderCashTax.Text * .txtcurrancyrate.Text, 2)
            Me.txtArabicCashTotalVAT.Text = NumToStringArabic(Me.txtCashTotalVAT.Text, Me.txtCurrencysym.Text, BooleanEnum.False)

            ' These checks take no invoice type, unlike the Queries calls used for the detail
            ' totals.
            If IsInvTransTypeCashReturn() Or IsInvTransTypeVisaReturn() Or IsInvTransTypeCreditReturn() Then
                Me.txtArabicCashAfterTax.Text = GetTrsltn("Total") + " " + GetTrsltn("Reasonofreturn") + " " + GetTrsltn("afterdiscounttax") + " " + Me.txtArabicCashAftDisccurrancy.Text
            Else
                Me.txtArabicCashAfterTax.Text = GetTrsltn("Total") + " " + GetTrsltn("afterdiscounttax") + " " + Me.txtArabicCashAftDisccurrancy.Text
            End If
            ' Slice quantity is reset to 0 and its frame hidden, so the cash block never shows
            ' slice details.
            Me.txtSliceCashQty.Text = 0
            Me.frmSliceCash.Visible = False


        End With


        With BXGeneralSettings

            ' Each price cell is hidden together with its title, so a column never shows a heading
            ' without its value.
            Me.cellCashBuyPrice.Visible = Not .BuyingPriceHided
            Me.cellBuyPrice.Visible = Not .BuyingPriceHided
            Me.cellSellPrice.Visible = Not .SellingPriceHided
            Me.cellCashSellPrice.Visible = Not .SellingPriceHided
            Me.cellCashBuyPriceTitle.Visible = Not .BuyingPriceHided
            Me.cellBuyPriceTitle.Visible = Not .BuyingPriceHided
            Me.cellSellPriceTitle.Visible = Not .SellingPriceHided
            Me.cellCashSellPriceTitle.Visible = Not .SellingPriceHided

        End With

    End Sub

End Class
