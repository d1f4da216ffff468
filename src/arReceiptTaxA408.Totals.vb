' Fills the page footer of the arReceiptTaxA408 receipt report each time that section formats. A
' test on the report's own invoice number text picks one of two paths: one blanks the money,
' address and remark boxes, the other copies totals, customer, remark, logo and header settings
' from the active document's invoice detail form and from RecordStore.Product. Net amount and the
' amount in words are computed from text already written into other boxes, so the order of those
' writes matters. Company name, document title, address and footer document number are set on both
' paths.
Imports DataDynamics.ActiveReports

Partial Public Class arReceiptTaxA408
    Inherits ActiveReport

    ''' <summary>
    ''' Returns nothing; all input comes from Support.ReportContext.ActiveDocument,
    ''' RecordStore.Product and this report's text boxes, and all output goes into those boxes.
    ''' </summary>
    Private Sub OnPageFooterFormat(ByVal sender As Object, ByVal eArgs As EventArgs) Handles PageFooterSection.Format
        Dim varEmptyDetail As frmInvoiceDetail
        Dim varInvoiceDetail As frmInvoiceDetail
        Dim I As Integer
        ' SlotHolder106 is given TxtInvoiceNo's text, an empty string and a resource flag, and its
        ' result is compared with a resource integer; a match sends the footer down the clearing
        ' path instead of the filling path.
        Dim blnCheck As Boolean = Support.SlotHolder106.Execute(Support.TextConverter.Invoke(Me.TxtInvoiceNo), "", Support.ResourceReader.ReadInt32(270232) <> 0) = Support.ResourceReader.ReadInt32(270236)
        Dim blnCheck2 As Boolean
        If blnCheck Then
            varEmptyDetail = Support.ReportContext.ActiveDocument.InvoiceDetail

            Support.ProtectedSelfHolder040.Invoke(Me.TxtAmount, "")
            Support.ProtectedSelfHolder040.Invoke(Me.TxtDiscount, "")
            Support.ProtectedSelfHolder040.Invoke(Me.TxtNetAmount, "")
            Support.ProtectedSelfHolder040.Invoke(Me.TxtAmount, "")
            Support.ProtectedSelfHolder040.Invoke(Me.TxtDiscount, "")
            Support.ProtectedSelfHolder040.Invoke(Me.TxtDeposit, "")
            Support.ProtectedSelfHolder040.Invoke(Me.TxtNetAmount, "")
            Support.ProtectedSelfHolder040.Invoke(Me.TxtVat, "")
            Support.ProtectedSelfHolder040.Invoke(Me.TxtPaidAmount, "")
            Support.ProtectedSelfHolder040.Invoke(Me.TxtPaidAmountText, "")
            Support.ProtectedSelfHolder040.Invoke(Me.TxtAddress, "")
            Support.ProtectedSelfHolder040.Invoke(Me.TxtRemark, "")

            varEmptyDetail = Support.InvoiceDetailFormHolder.Form
        Else
            ' Every later value on this path is read from this form, so a Nothing InvoiceDetail
            ' would throw at the first member access.
            varInvoiceDetail = Support.ReportContext.ActiveDocument.InvoiceDetail
            blnCheck = Support.BoolConverter.Invoke(varInvoiceDetail.HasDetail)
            ' When HasDetail is false, each money box takes the form's TxtBlank value instead of a
            ' formatted number.
            If blnCheck Then
                ' Each money value goes through Holder045, then DoubleConverter, then
                ' SlotHolder026 with string 9062, so all amounts share one format.
                Support.ProtectedSelfHolder040.Invoke(Me.TxtAmount, Support.SlotHolder026.Execute(Support.DoubleConverter.Execute(Support.Holder045.Invoke(varInvoiceDetail.TxtAmount)), Support.StringTable2.GetString(9062)))
                Support.ProtectedSelfHolder040.Invoke(Me.TxtDiscount, Support.SlotHolder026.Execute(Support.DoubleConverter.Execute(Support.Holder045.Invoke(varInvoiceDetail.TxtDiscount)), Support.StringTable2.GetString(9062)))
                Support.TextSetter.Invoke(Me.TxtCustomerName, Support.InstanceHolder095.Execute(Support.StringTable2.GetString(295484), Support.Holder045.Invoke(varInvoiceDetail.TxtCustomer), Support.StringTable2.GetString(10647)))
                Support.ProtectedSelfHolder040.Invoke(Me.TxtDeposit, Support.SlotHolder026.Execute(Support.DoubleConverter.Execute(Support.Holder045.Invoke(varInvoiceDetail.TxtDeposit)), Support.StringTable2.GetString(9062)))
                Support.ProtectedSelfHolder040.Invoke(Me.TxtVat, Support.SlotHolder026.Execute(Support.DoubleConverter.Execute(Support.Holder045.Invoke(varInvoiceDetail.TxtVatAmount)), Support.StringTable2.GetString(9062)))

                ' Document type decides whether VAT is also subtracted when the net amount is
                ' built.
                blnCheck = Support.ReceiptHolder.Invoke(varInvoiceDetail.DocumentType) = Support.ResourceReader.ReadInt32(270240)
                If blnCheck Then
                    ' Amount comes from the form, but discount, deposit and VAT are read back from
                    ' this report's own boxes after formatting, so TxtDiscount, TxtDeposit and
                    ' TxtVat must be written first. Example: amount 1000, discount 100, deposit
                    ' 200, VAT 70 gives 630.
                    Support.ProtectedSelfHolder040.Invoke(Me.TxtNetAmount, Support.SlotHolder026.Execute(Support.DoubleConverter.Execute(Support.Holder045.Invoke(varInvoiceDetail.TxtAmount)) - Support.DoubleConverter.Execute(Support.TextConverter.Invoke(Me.TxtDiscount)) - Support.DoubleConverter.Execute(Support.TextConverter.Invoke(Me.TxtDeposit)) - Support.DoubleConverter.Execute(Support.TextConverter.Invoke(Me.TxtVat)), Support.StringTable2.GetString(9062)))
                Else
                    ' Same as above without VAT: 1000 - 100 - 200 gives 700.
                    Support.ProtectedSelfHolder040.Invoke(Me.TxtNetAmount, Support.SlotHolder026.Execute(Support.DoubleConverter.Execute(Support.Holder045.Invoke(varInvoiceDetail.TxtAmount)) - Support.DoubleConverter.Execute(Support.TextConverter.Invoke(Me.TxtDiscount)) - Support.DoubleConverter.Execute(Support.TextConverter.Invoke(Me.TxtDeposit)), Support.StringTable2.GetString(9062)))
                End If

                Support.ProtectedSelfHolder040.Invoke(Me.TxtPaidAmount, Support.SlotHolder026.Execute(Support.DoubleConverter.Execute(Support.Holder045.Invoke(varInvoiceDetail.TxtPaidAmount)), Support.StringTable2.GetString(9062)))
                ' The words come from TxtPaidAmount's formatted text, so it must be set first; the
                ' result then passes through ConvertCharacterSet.
                Support.ProtectedSelfHolder040.Invoke(Me.TxtPaidAmountText, Support.StringDateHelpers.ConvertCharacterSet(Support.AmountToTextConverter.Invoke(Support.DoubleConverter.Execute(Support.TextConverter.Invoke(Me.TxtPaidAmount)))))
            Else
                ' Blank path: TxtPaidAmountText gets an empty string rather than TxtBlank.
                Support.ProtectedSelfHolder040.Invoke(Me.TxtAmount, Support.Holder045.Invoke(varInvoiceDetail.TxtBlank))
                Support.ProtectedSelfHolder040.Invoke(Me.TxtDiscount, Support.Holder045.Invoke(varInvoiceDetail.TxtBlank))
                Support.TextSetter.Invoke(Me.TxtCustomerName, Support.InstanceHolder095.Execute(Support.StringTable2.GetString(295484), Support.Holder045.Invoke(varInvoiceDetail.TxtCustomer), Support.StringTable2.GetString(10647)))
                Support.ProtectedSelfHolder040.Invoke(Me.TxtDeposit, Support.Holder045.Invoke(varInvoiceDetail.TxtBlank))
                Support.ProtectedSelfHolder040.Invoke(Me.TxtVat, Support.Holder045.Invoke(varInvoiceDetail.TxtBlank))
                Support.ProtectedSelfHolder040.Invoke(Me.TxtNetAmount, Support.Holder045.Invoke(varInvoiceDetail.TxtBlank))
                Support.ProtectedSelfHolder040.Invoke(Me.TxtPaidAmount, Support.Holder045.Invoke(varInvoiceDetail.TxtBlank))
                Support.ProtectedSelfHolder040.Invoke(Me.TxtPaidAmountText, "")
            End If

            blnCheck = Support.BoolConverter.Invoke(varInvoiceDetail.HasRemark)
            If blnCheck Then
                ' The remark passes through SelfHolder042, has every occurrence of string 232
                ' replaced by an empty string, then goes through DayHolder with an empty first
                ' argument.
                Support.ProtectedSelfHolder040.Invoke(Me.TxtRemark, Support.DayHolder.Execute("", Support.TextReplacer.Invoke(Support.SelfHolder042.Execute(Support.Holder045.Invoke(varInvoiceDetail.TxtRemark)), Support.StringTable2.GetString(232), "")))
            Else
                Support.ProtectedSelfHolder040.Invoke(Me.TxtRemark, "")
            End If

            ' Three separate resource flags drive PicLogo through Holder009: one after the image
            ' is loaded, one when the file check fails, one when ShowLogo is off.
            blnCheck = Support.RecordStore.Product.ShowLogo
            If blnCheck Then
                ' The logo path is built by DayHolder from DatabaseModule.MessageText and
                ' LogoFile; the same expression is built again for loading the image.
                blnCheck2 = Support.SlotHolder115.Execute(Support.DayHolder.Execute(Support.DatabaseModule.MessageText, Support.RecordStore.Product.LogoFile))
                If blnCheck2 Then
                    Support.InstanceHolder113.Invoke(Me.PicLogo, Support.SelfHolder013.Execute(Support.DayHolder.Execute(Support.DatabaseModule.MessageText, Support.RecordStore.Product.LogoFile)))
                    Support.Holder009.Invoke(Me.PicLogo, Support.ResourceReader.ReadInt32(270244) <> 0)
                Else
                    Support.Holder009.Invoke(Me.PicLogo, Support.ResourceReader.ReadInt32(270248) <> 0)
                End If
            Else
                Support.Holder009.Invoke(Me.PicLogo, Support.ResourceReader.ReadInt32(270252) <> 0)
            End If

            blnCheck2 = Support.RecordStore.Product.ShowHeader1
            If blnCheck2 Then
                ' Header1 is written only when ShowHeader1 is on and the SlotHolder106 result,
                ' turned into 1 or 0, equals a resource integer; Header2 below has no such test.
                blnCheck = (If(Support.SlotHolder106.Execute(Support.SelfHolder042.Execute(Support.RecordStore.Product.Header1), "", Support.ResourceReader.ReadInt32(270256) <> 0) = Support.ResourceReader.ReadInt32(270260), 1, 0) = Support.ResourceReader.ReadInt32(270264))
                If blnCheck Then
                    Support.TextSetter.Invoke(Me.TxtHeader1, Support.InstanceHolder095.Execute(Support.StringTable2.GetString(303845), Support.RecordStore.Product.Header1, Support.StringTable2.GetString(24774)))
                    ' The value from SharedHolder015 uses string 295511 with a Single from
                    ' resources, and Header2 reads a different Single.
                    Support.Holder0452.Invoke(Me.TxtHeader1, Support.SharedHolder015.Execute(Support.StringTable2.GetString(295511), Support.ResourceReader.ReadSingle(270268)))
                End If
            End If

            blnCheck2 = Support.RecordStore.Product.ShowHeader2
            If blnCheck2 Then
                Support.TextSetter.Invoke(Me.TxtHeader2, Support.InstanceHolder095.Execute(Support.StringTable2.GetString(303845), Support.RecordStore.Product.Header2, Support.StringTable2.GetString(24774)))
                Support.Holder0452.Invoke(Me.TxtHeader2, Support.SharedHolder015.Execute(Support.StringTable2.GetString(295511), Support.ResourceReader.ReadSingle(270272)))
            End If

            varInvoiceDetail = Support.InvoiceDetailFormHolder.Form
        End If

        ' Everything from here runs on both paths.
        Support.TextSetter.Invoke(Me.TxtCompanyName, Support.DayHolder.Execute("", Support.RecordStore.Product.CompanyName))

        ' Document type is read again from ActiveDocument rather than from varInvoiceDetail, which
        ' the clearing path never assigns.
        I = Support.ReceiptHolder.Invoke(Support.ReportContext.ActiveDocument.InvoiceDetail.DocumentType)
        blnCheck2 = I = Support.ResourceReader.ReadInt32(270276)
        If blnCheck2 Then
            ' The two titles differ only in their leading string; both wrap the document number
            ' with string 10647 at the end.
            Support.TextSetter.Invoke(Me.TxtDocumentTitle, Support.InstanceHolder095.Execute(Support.StringTable2.GetString(323279), Support.Holder045.Invoke(Support.ReportContext.ActiveDocument.InvoiceDetail.TxtDocumentNo), Support.StringTable2.GetString(10647)))
        Else
            Support.TextSetter.Invoke(Me.TxtDocumentTitle, Support.InstanceHolder095.Execute(Support.StringTable2.GetString(295544), Support.Holder045.Invoke(Support.ReportContext.ActiveDocument.InvoiceDetail.TxtDocumentNo), Support.StringTable2.GetString(10647)))
        End If

        ' Address is refilled on both paths, so the earlier blanking of TxtAddress on the clearing
        ' path does not leave it empty.
        Support.ProtectedSelfHolder040.Invoke(Me.TxtAddress, Support.DayHolder.Execute("", Support.SelfHolder042.Execute(Support.RecordStore.Product.Address)))
        ' The footer repeats the document number with its own leading string 326240 and the same
        ' closing string as the title.
        Support.TextSetter.Invoke(Me.TxtDocumentNoFooter, Support.InstanceHolder095.Execute(Support.StringTable2.GetString(326240), Support.Holder045.Invoke(Support.ReportContext.ActiveDocument.InvoiceDetail.TxtDocumentNo), Support.StringTable2.GetString(10647)))
    End Sub
End Class
