' Fills the receipt's page header each time PageHeader1 is formatted, copying values from the
' invoice-detail form on ReportContext.ActiveDocument and from RecordStore.Product into labels,
' text boxes, the logo picture and the barcode. Control runs top to bottom through independent
' blocks: titles, reference, header note, logo and company layout, company name, then the address
' block, then the receipt fields and checkbox-driven calls. The PO/job text and the comment text
' are built into locals first, because the address block and the comment append that follows it
' consume them. Nearly every branch test compares against a value read from ResourceReader at a
' fixed offset, or against the _resourceKey field, so the branch taken depends on that stored data
' as well as on user input.
Imports DataDynamics.ActiveReports
Imports Support

Partial Public Class arReceiptA401
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Runs on every Format of PageHeader1. Several blocks below assign a control only on some
    ''' paths, so on the other paths that control keeps whatever an earlier format left in it.
    ''' </summary>
    Private Sub BindInvoiceDetail(sender As Object, e As EventArgs) Handles PageHeader1.Format
        Dim poText As String
        Dim commentText As String
        Dim parts As String()
        Dim detailForm As frmInvoiceDetail

        ' This tests the standard-title checkbox. One branch always uses the fixed titles from
        ' StringTable2. In the other branch, cases 3, 4, 6, 7 and 8 take the user's text from
        ' _headerBillOneTextBox instead. In both branches lblCopy gets one of two strings, depending only
        ' on the case.
        Dim flag As Boolean = If(BoolConverter.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.chkStandardTitle), 1, 0) = ResourceReader.ReadInt32(185816)
        ' The two Select Case statements subtract values read at different offsets, so the same
        ' receipt type can land on different cases in the two branches. Hypothetically, a type of
        ' 7 with a stored value of 4 selects Case 3. A difference outside 0 to 8 matches no case,
        ' and lblTitle and lblCopy are left unchanged.
        If flag Then
            Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.cboReceiptType) - ResourceReader.ReadInt32(185820)
                Case 0
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(325544))
                    TextSetter.Invoke(lblCopy, StringTable2.GetString(295313))
                Case 1
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(325593))
                    TextSetter.Invoke(lblCopy, StringTable2.GetString(295313))
                Case 2
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(325644))
                    TextSetter.Invoke(lblCopy, StringTable2.GetString(295313))
                Case 3
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(62000))
                    TextSetter.Invoke(lblCopy, StringTable2.GetString(303761))
                Case 4
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(62047))
                    TextSetter.Invoke(lblCopy, StringTable2.GetString(295313))
                Case 5
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(325741))
                    TextSetter.Invoke(lblCopy, StringTable2.GetString(295313))
                Case 6
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(62131))
                    TextSetter.Invoke(lblCopy, StringTable2.GetString(303761))
                Case 7
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(62176))
                    TextSetter.Invoke(lblCopy, StringTable2.GetString(303761))
                Case 8
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(325796))
                    TextSetter.Invoke(lblCopy, StringTable2.GetString(303761))
            End Select
        Else
            Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.cboReceiptType) - ResourceReader.ReadInt32(185824)
                Case 0
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(325544))
                    TextSetter.Invoke(lblCopy, StringTable2.GetString(295313))
                Case 1
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(325593))
                    TextSetter.Invoke(lblCopy, StringTable2.GetString(295313))
                Case 2
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(325644))
                    TextSetter.Invoke(lblCopy, StringTable2.GetString(295313))
                Case 3
                    ' Cases 3, 4, 6, 7 and 8 read the same _headerBillOneTextBox, so lblTitle for
                    ' these cases shows that text however the receipt type differs.
                    TextSetter.Invoke(lblTitle, SelfHolder042.Apply(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail._headerBillOneTextBox)))
                    TextSetter.Invoke(lblCopy, StringTable2.GetString(303761))
                Case 4
                    TextSetter.Invoke(lblTitle, SelfHolder042.Apply(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail._headerBillOneTextBox)))
                    TextSetter.Invoke(lblCopy, StringTable2.GetString(295313))
                Case 5
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(325741))
                    TextSetter.Invoke(lblCopy, StringTable2.GetString(295313))
                Case 6
                    TextSetter.Invoke(lblTitle, SelfHolder042.Apply(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail._headerBillOneTextBox)))
                    TextSetter.Invoke(lblCopy, StringTable2.GetString(303761))
                Case 7
                    TextSetter.Invoke(lblTitle, SelfHolder042.Apply(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail._headerBillOneTextBox)))
                    TextSetter.Invoke(lblCopy, StringTable2.GetString(303761))
                Case 8
                    TextSetter.Invoke(lblTitle, SelfHolder042.Apply(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail._headerBillOneTextBox)))
                    TextSetter.Invoke(lblCopy, StringTable2.GetString(303761))
            End Select
        End If

        ' The reference text is compared with an empty string, and the result is matched against a
        ' stored value. Holder009 is applied to lblReference only when this test passes, and
        ' nothing resets it otherwise.
        flag = SlotHolder106.Apply(Holder045.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtReference), "", ResourceReader.ReadInt32(185828) <> 0) = ResourceReader.ReadInt32(185832)
        If flag Then Holder009.Invoke(lblReference, ResourceReader.ReadInt32(185836) <> 0)

        ' VB's And evaluates both sides, so the note text is trimmed and tested even when the
        ' _resourceKey test fails. The trimmed text decides the test, but the untrimmed text is
        ' what goes into lblHeaderNote.
        flag = (_resourceKey = ResourceReader.ReadInt32(185840)) And (If(SlotHolder106.Apply(SpaceTrimmer.Invoke(Holder045.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtHeaderNote1)), "", ResourceReader.ReadInt32(185844) <> 0) = ResourceReader.ReadInt32(185848), 1, 0) = ResourceReader.ReadInt32(185852))
        If flag Then
            TextSetter.Invoke(lblHeaderNote, Holder045.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtHeaderNote1))
        Else
            ' Note 2 is consulted only when the note-1 test fails. When neither test passes,
            ' lblHeaderNote keeps its previous text.
            flag = (If(_resourceKey = ResourceReader.ReadInt32(185856), 1, 0) = ResourceReader.ReadInt32(185860)) And (If(SlotHolder106.Apply(SpaceTrimmer.Invoke(Holder045.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtHeaderNote2)), "", ResourceReader.ReadInt32(185864) <> 0) = ResourceReader.ReadInt32(185868), 1, 0) = ResourceReader.ReadInt32(185872))
            If flag Then TextSetter.Invoke(lblHeaderNote, Holder045.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtHeaderNote2))
        End If

        ' The logo source is chosen in this order. The product's LogoFile is used when the
        ' LogoFileName test passes and chkShowLogo is set. Failing that, the file named by string
        ' 295691 is used if its own SlotHolder115 test passes. Otherwise LogoImageHolder.LogoImage
        ' is used.
        flag = SlotHolder115.Apply(DayHolder.Apply(DatabaseModule.MessageText, RecordStore.Product.LogoFileName))
        Dim check As Boolean
        If flag Then
            check = BoolConverter.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.chkShowLogo)
            If check Then
                InstanceHolder113.Invoke(picLogo, SelfHolder013.Apply(DayHolder.Apply(DatabaseModule.MessageText, RecordStore.Product.LogoFile)))
                Holder009.Invoke(picLogo, ResourceReader.ReadInt32(185876) <> 0)
                ' Only the product-logo path calls PictureZoomSetter, and only that path leaves
                ' the four company text controls untouched. Both fallback paths call RouteHolder
                ' and then rework those controls.
                PictureZoomSetter.Invoke(picLogo)
            Else
                check = SlotHolder115.Apply(DayHolder.Apply(DatabaseModule.MessageText, StringTable2.GetString(295691)))
                If check Then
                    InstanceHolder113.Invoke(picLogo, SelfHolder013.Apply(DayHolder.Apply(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                    Holder009.Invoke(picLogo, ResourceReader.ReadInt32(185880) <> 0)
                    RouteHolder.Invoke(picLogo)
                Else
                    InstanceHolder113.Invoke(picLogo, LogoImageHolder.LogoImage)
                    Holder009.Invoke(picLogo, ResourceReader.ReadInt32(185884) <> 0)
                    RouteHolder.Invoke(picLogo)
                End If
                ' These four calls repeat the block in the outer Else, but they read different
                ' ResourceReader offsets. A change to the fallback layout therefore has to be made
                ' in both places.
                InstanceHolder126.Invoke(txtCompanyName, InstanceHolder108.Apply(ResourceReader.ReadSingle(185888)))
                InstanceHolder126.Invoke(txtDetails, InstanceHolder108.Apply(ResourceReader.ReadSingle(185892)))
                InstanceHolder126.Invoke(txtCompanyPhone, InstanceHolder108.Apply(ResourceReader.ReadSingle(185896)))
                InstanceHolder126.Invoke(txtCompanyEmail, InstanceHolder108.Apply(ResourceReader.ReadSingle(185900)))
            End If
        Else
            check = SlotHolder115.Apply(DayHolder.Apply(DatabaseModule.MessageText, StringTable2.GetString(295691)))
            If check Then
                InstanceHolder113.Invoke(picLogo, SelfHolder013.Apply(DayHolder.Apply(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                Holder009.Invoke(picLogo, ResourceReader.ReadInt32(185904) <> 0)
                RouteHolder.Invoke(picLogo)
            Else
                InstanceHolder113.Invoke(picLogo, LogoImageHolder.LogoImage)
                Holder009.Invoke(picLogo, ResourceReader.ReadInt32(185908) <> 0)
                RouteHolder.Invoke(picLogo)
            End If
            InstanceHolder126.Invoke(txtCompanyName, InstanceHolder108.Apply(ResourceReader.ReadSingle(185912)))
            InstanceHolder126.Invoke(txtDetails, InstanceHolder108.Apply(ResourceReader.ReadSingle(185916)))
            InstanceHolder126.Invoke(txtCompanyPhone, InstanceHolder108.Apply(ResourceReader.ReadSingle(185920)))
            InstanceHolder126.Invoke(txtCompanyEmail, InstanceHolder108.Apply(ResourceReader.ReadSingle(185924)))
        End If

        ' The branch test is nested, so its inner comparison result is turned into 1 or 0 and
        ' compared again with a second stored value.
        check = If(SlotHolder106.Apply(RecordStore.Product.CompanyBranch, "", ResourceReader.ReadInt32(185928) <> 0) = ResourceReader.ReadInt32(185932), 1, 0) = ResourceReader.ReadInt32(185936)
        If check Then
            ' The array length and every slot index come from ResourceReader. The stored length
            ' must exceed each stored index, or the assignments throw IndexOutOfRangeException.
            ' The slots receive an empty string, the company name, string 344, the branch and
            ' string 24774, and SharedHolder031 turns them into one value for txtCompanyName.
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(185940))
            parts(ResourceReader.ReadInt32(185944)) = ""
            parts(ResourceReader.ReadInt32(185948)) = SelfHolder042.Apply(RecordStore.Product.CompanyName)
            parts(ResourceReader.ReadInt32(185952)) = StringTable2.GetString(344)
            parts(ResourceReader.ReadInt32(185956)) = RecordStore.Product.CompanyBranch
            parts(ResourceReader.ReadInt32(185960)) = StringTable2.GetString(24774)
            ProtectedSelfHolder040.Invoke(txtCompanyName, SharedHolder031.Apply(parts))
        Else
            ProtectedSelfHolder040.Invoke(txtCompanyName, DayHolder.Apply("", SelfHolder042.Apply(RecordStore.Product.CompanyName)))
        End If

        ' poText starts empty and stays empty unless one of three exclusive tests passes, tried in
        ' order. First, both PO and job pass their nested tests. Second, PO passes and job meets
        ' the direct comparison. Third, job passes and PO meets the direct comparison.
        ' UseAlternateFormat only picks which label strings wrap the numbers.
        poText = String.Empty
        check = If(RecordStore.Product.UseAlternateFormat, 1, 0) = ResourceReader.ReadInt32(185964)
        If check Then
            ' The nested form If(test, 1, 0) = stored value and the direct form test = stored
            ' value can disagree for the same field. This is how the three branches tell the
            ' combinations apart.
            flag = (If(SlotHolder106.Apply(RecordStore.Product.PONumber, "", ResourceReader.ReadInt32(185968) <> 0) = ResourceReader.ReadInt32(185972), 1, 0) = ResourceReader.ReadInt32(185976)) And (If(SlotHolder106.Apply(RecordStore.Product.JobNumber, "", ResourceReader.ReadInt32(185980) <> 0) = ResourceReader.ReadInt32(185984), 1, 0) = ResourceReader.ReadInt32(185988))
            If flag Then
                poText = SharedHolder138.Apply(StringTable2.GetString(295710), RecordStore.Product.PONumber, StringTable2.GetString(295725), RecordStore.Product.JobNumber)
            Else
                check = (If(SlotHolder106.Apply(RecordStore.Product.PONumber, "", ResourceReader.ReadInt32(185992) <> 0) = ResourceReader.ReadInt32(185996), 1, 0) = ResourceReader.ReadInt32(186000)) And (SlotHolder106.Apply(RecordStore.Product.JobNumber, "", ResourceReader.ReadInt32(186004) <> 0) = ResourceReader.ReadInt32(186008))
                If check Then
                    poText = DayHolder.Apply(StringTable2.GetString(295710), RecordStore.Product.PONumber)
                Else
                    check = (SlotHolder106.Apply(RecordStore.Product.PONumber, "", ResourceReader.ReadInt32(186012) <> 0) = ResourceReader.ReadInt32(186016)) And (If(SlotHolder106.Apply(RecordStore.Product.JobNumber, "", ResourceReader.ReadInt32(186020) <> 0) = ResourceReader.ReadInt32(186024), 1, 0) = ResourceReader.ReadInt32(186028))
                    If check Then poText = DayHolder.Apply(StringTable2.GetString(295746), RecordStore.Product.JobNumber)
                End If
            End If
        Else
            check = (If(SlotHolder106.Apply(RecordStore.Product.PONumber, "", ResourceReader.ReadInt32(186032) <> 0) = ResourceReader.ReadInt32(186036), 1, 0) = ResourceReader.ReadInt32(186040)) And (If(SlotHolder106.Apply(RecordStore.Product.JobNumber, "", ResourceReader.ReadInt32(186044) <> 0) = ResourceReader.ReadInt32(186048), 1, 0) = ResourceReader.ReadInt32(186052))
            If check Then
                poText = SharedHolder138.Apply(StringTable2.GetString(295765), RecordStore.Product.PONumber, StringTable2.GetString(295780), RecordStore.Product.JobNumber)
            Else
                check = (If(SlotHolder106.Apply(RecordStore.Product.PONumber, "", ResourceReader.ReadInt32(186056) <> 0) = ResourceReader.ReadInt32(186060), 1, 0) = ResourceReader.ReadInt32(186064)) And (SlotHolder106.Apply(RecordStore.Product.JobNumber, "", ResourceReader.ReadInt32(186068) <> 0) = ResourceReader.ReadInt32(186072))
                If check Then
                    poText = DayHolder.Apply(StringTable2.GetString(295765), RecordStore.Product.PONumber)
                Else
                    check = (SlotHolder106.Apply(RecordStore.Product.PONumber, "", ResourceReader.ReadInt32(186076) <> 0) = ResourceReader.ReadInt32(186080)) And (If(SlotHolder106.Apply(RecordStore.Product.JobNumber, "", ResourceReader.ReadInt32(186084) <> 0) = ResourceReader.ReadInt32(186088), 1, 0) = ResourceReader.ReadInt32(186092))
                    If check Then poText = DayHolder.Apply(StringTable2.GetString(295797), RecordStore.Product.JobNumber)
                End If
            End If
        End If

        ' Built like poText. When both comments pass, they are joined with string 130359 between
        ' them. When only one passes, it is prefixed by an empty string through DayHolder, and
        ' when neither passes, commentText stays empty.
        commentText = String.Empty
        check = (If(SlotHolder106.Apply(RecordStore.Product.FinanceComment, "", ResourceReader.ReadInt32(186096) <> 0) = ResourceReader.ReadInt32(186100), 1, 0) = ResourceReader.ReadInt32(186104)) And (If(SlotHolder106.Apply(RecordStore.Product.MiscComment, "", ResourceReader.ReadInt32(186108) <> 0) = ResourceReader.ReadInt32(186112), 1, 0) = ResourceReader.ReadInt32(186116))
        If check Then
            commentText = SharedHolder138.Apply("", RecordStore.Product.FinanceComment, StringTable2.GetString(130359), RecordStore.Product.MiscComment)
        Else
            check = (If(SlotHolder106.Apply(RecordStore.Product.FinanceComment, "", ResourceReader.ReadInt32(186120) <> 0) = ResourceReader.ReadInt32(186124), 1, 0) = ResourceReader.ReadInt32(186128)) And (SlotHolder106.Apply(RecordStore.Product.MiscComment, "", ResourceReader.ReadInt32(186132) <> 0) = ResourceReader.ReadInt32(186136))
            If check Then
                commentText = DayHolder.Apply("", RecordStore.Product.FinanceComment)
            Else
                check = (SlotHolder106.Apply(RecordStore.Product.FinanceComment, "", ResourceReader.ReadInt32(186140) <> 0) = ResourceReader.ReadInt32(186144)) And (If(SlotHolder106.Apply(RecordStore.Product.MiscComment, "", ResourceReader.ReadInt32(186148) <> 0) = ResourceReader.ReadInt32(186152), 1, 0) = ResourceReader.ReadInt32(186156))
                If check Then commentText = DayHolder.Apply("", RecordStore.Product.MiscComment)
            End If
        End If

        ' Three address layouts exist: the alternate format with the City test passing, the
        ' alternate format with it failing, and the standard format. The layouts differ in their
        ' separator strings and in whether Street goes through SelfHolder042. Each one ends with
        ' string 130359 followed by poText, so poText must be final before this block runs.
        check = If(RecordStore.Product.UseAlternateFormat, 1, 0) = ResourceReader.ReadInt32(186160)
        If check Then
            ' City is compared with string 109006 rather than an empty string, and the result is
            ' matched against a stored value.
            flag = SlotHolder106.Apply(SelfHolder042.Apply(RecordStore.Product.City), StringTable2.GetString(109006), ResourceReader.ReadInt32(186164) <> 0) = ResourceReader.ReadInt32(186168)
            If flag Then
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(186172))
                parts(ResourceReader.ReadInt32(186176)) = ""
                parts(ResourceReader.ReadInt32(186180)) = RecordStore.Product.Street
                parts(ResourceReader.ReadInt32(186184)) = StringTable2.GetString(69591)
                parts(ResourceReader.ReadInt32(186188)) = SelfHolder042.Apply(RecordStore.Product.AddressLine2)
                parts(ResourceReader.ReadInt32(186192)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(186196)) = SelfHolder042.Apply(RecordStore.Product.City)
                parts(ResourceReader.ReadInt32(186200)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(186204)) = SelfHolder042.Apply(RecordStore.Product.PostalCode)
                parts(ResourceReader.ReadInt32(186208)) = StringTable2.GetString(130359)
                parts(ResourceReader.ReadInt32(186212)) = poText
                ProtectedSelfHolder040.Invoke(txtDetails, SharedHolder031.Apply(parts))
            Else
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(186216))
                parts(ResourceReader.ReadInt32(186220)) = ""
                parts(ResourceReader.ReadInt32(186224)) = SelfHolder042.Apply(RecordStore.Product.Street)
                parts(ResourceReader.ReadInt32(186228)) = StringTable2.GetString(69574)
                parts(ResourceReader.ReadInt32(186232)) = SelfHolder042.Apply(RecordStore.Product.AddressLine2)
                parts(ResourceReader.ReadInt32(186236)) = StringTable2.GetString(69581)
                parts(ResourceReader.ReadInt32(186240)) = SelfHolder042.Apply(RecordStore.Product.City)
                parts(ResourceReader.ReadInt32(186244)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(186248)) = SelfHolder042.Apply(RecordStore.Product.PostalCode)
                parts(ResourceReader.ReadInt32(186252)) = StringTable2.GetString(130359)
                parts(ResourceReader.ReadInt32(186256)) = poText
                ProtectedSelfHolder040.Invoke(txtDetails, SharedHolder031.Apply(parts))
            End If
        Else
            ' The standard format uses string 69588 between every address part.
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(186260))
            parts(ResourceReader.ReadInt32(186264)) = ""
            parts(ResourceReader.ReadInt32(186268)) = RecordStore.Product.Street
            parts(ResourceReader.ReadInt32(186272)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(186276)) = SelfHolder042.Apply(RecordStore.Product.AddressLine2)
            parts(ResourceReader.ReadInt32(186280)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(186284)) = SelfHolder042.Apply(RecordStore.Product.City)
            parts(ResourceReader.ReadInt32(186288)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(186292)) = SelfHolder042.Apply(RecordStore.Product.PostalCode)
            parts(ResourceReader.ReadInt32(186296)) = StringTable2.GetString(130359)
            parts(ResourceReader.ReadInt32(186300)) = poText
            ProtectedSelfHolder040.Invoke(txtDetails, SharedHolder031.Apply(parts))
        End If

        ' Uses Or over the first terms of the commentText tests. It appends commentText to the
        ' text already in txtDetails, read back through TextConverter, so it must follow the
        ' address assignments above. If it ran earlier, the address would overwrite the comments.
        check = (If(SlotHolder106.Apply(RecordStore.Product.FinanceComment, "", ResourceReader.ReadInt32(186304) <> 0) = ResourceReader.ReadInt32(186308), 1, 0) = ResourceReader.ReadInt32(186312)) Or (If(SlotHolder106.Apply(RecordStore.Product.MiscComment, "", ResourceReader.ReadInt32(186316) <> 0) = ResourceReader.ReadInt32(186320), 1, 0) = ResourceReader.ReadInt32(186324))
        If check Then ProtectedSelfHolder040.Invoke(txtDetails, InstanceHolder095.Apply(TextConverter.Invoke(txtDetails), StringTable2.GetString(130359), commentText))
        ProtectedSelfHolder040.Invoke(txtCompanyEmail, DayHolder.Apply("", RecordStore.Product.Email))

        ' Holds the form reference once, so all the receipt fields below read from the same form
        ' instance.
        detailForm = ReportContext.ActiveDocument.frmInvoiceDetail
        ProtectedSelfHolder040.Invoke(txtReceiptNumber, SelfHolder042.Apply(Holder045.Invoke(detailForm.txtReceiptNumber)))
        ' The barcode gets the same processed receipt number as txtReceiptNumber, so the two
        ' always match on a given format.
        LateBoundTextSetter.Invoke(barcodeReceiptNumber, SelfHolder042.Apply(Holder045.Invoke(detailForm.txtReceiptNumber)))
        ProtectedSelfHolder040.Invoke(txtReference, SelfHolder042.Apply(Holder045.Invoke(detailForm.txtReference)))
        ' When the grand-total test fails, txtAmount is explicitly cleared. A stale amount from a
        ' previous format therefore never shows.
        check = SlotHolder078.Apply(PloverHolder.Invoke(detailForm._grandTotalTextBox), ResourceReader.ReadInt32(186328), ResourceReader.ReadInt32(186332) <> 0)
        If check Then
            ProtectedSelfHolder040.Invoke(txtAmount, SelfHolder042.Apply(Holder045.Invoke(detailForm._grandTotalTextBox)))
        Else
            ProtectedSelfHolder040.Invoke(txtAmount, "")
        End If
        ProtectedSelfHolder040.Invoke(txtPaymentMethod, DayHolder.Apply("", SelfHolder042.Apply(Holder045.Invoke(detailForm.txtPaymentMethod))))
        ProtectedSelfHolder040.Invoke(txtBank, DayHolder.Apply("", SelfHolder042.Apply(Holder045.Invoke(detailForm._bankComboBox))))
        ProtectedSelfHolder040.Invoke(txtAmountInWords, DayHolder.Apply("", Holder045.Invoke(detailForm.txtAmountInWords)))
        check = SlotHolder078.Apply(PloverHolder.Invoke(detailForm.txtPaymentMethod), ResourceReader.ReadInt32(186336), ResourceReader.ReadInt32(186340) <> 0)
        ' Unlike txtAmount, txtPaymentDetails is written only when the payment-method test passes.
        ' On failure it keeps its prior text.
        If check Then ProtectedSelfHolder040.Invoke(txtPaymentDetails, Holder045.Invoke(detailForm._remarkTextBox))
        ProtectedSelfHolder040.Invoke(txtReceivedFrom, DayHolder.Apply("", Holder045.Invoke(detailForm.txtReceivedFrom)))
        ProtectedSelfHolder040.Invoke(txtTowards, DayHolder.Apply("", Holder045.Invoke(detailForm.txtTowards)))
        ' The receipt date makes a round trip. InstanceHolder115 reads the picker value,
        ' DateTextConverter turns it into text, SelfHolder042 processes it, and
        ' ValueToDateConverter turns it back into a value before InstanceHolder093 formats it. The
        ' cheque date skips that round trip. Both DateFormat values are integers read from
        ' ResourceReader and cast with CType, which does not check that the value is a defined
        ' member.
        ProtectedSelfHolder040.Invoke(txtReceiptDate, DayHolder.Apply("", InstanceHolder093.Apply(ValueToDateConverter.Invoke(SelfHolder042.Apply(DateTextConverter.Invoke(InstanceHolder115.Invoke(detailForm.dtpReceiptDate)))), CType(ResourceReader.ReadInt32(186344), DateFormat))))
        ProtectedSelfHolder040.Invoke(txtChequeDate, DayHolder.Apply("", InstanceHolder093.Apply(InstanceHolder115.Invoke(detailForm._datePaidPicker), CType(ResourceReader.ReadInt32(186348), DateFormat))))
        ProtectedSelfHolder040.Invoke(txtRemarks, DayHolder.Apply("", Holder045.Invoke(detailForm.txtRemarks)))

        ' Each of these checkbox blocks calls Holder009 on both paths, with values read at
        ' distinct offsets. These controls are therefore re-set on every format rather than left
        ' from the previous page.
        check = BoolConverter.Invoke(detailForm.chkShowReceiptNumber)
        If check Then
            Holder009.Invoke(barcodeReceiptNumber, ResourceReader.ReadInt32(186352) <> 0)
        Else
            Holder009.Invoke(barcodeReceiptNumber, ResourceReader.ReadInt32(186356) <> 0)
        End If

        ' The receipt-date text box and its label are driven together by one checkbox, so they
        ' change as a pair.
        check = BoolConverter.Invoke(detailForm.chkShowReceiptDate)
        If check Then
            Holder009.Invoke(txtReceiptDate, ResourceReader.ReadInt32(186360) <> 0)
            Holder009.Invoke(lblReceiptDate, ResourceReader.ReadInt32(186364) <> 0)
        Else
            Holder009.Invoke(txtReceiptDate, ResourceReader.ReadInt32(186368) <> 0)
            Holder009.Invoke(lblReceiptDate, ResourceReader.ReadInt32(186372) <> 0)
        End If

        ' The cheque-date text box and its label follow chkShowChequeDate in the same paired way.
        check = BoolConverter.Invoke(detailForm.chkShowChequeDate)
        If check Then
            Holder009.Invoke(txtChequeDate, ResourceReader.ReadInt32(186376) <> 0)
            Holder009.Invoke(lblChequeDate, ResourceReader.ReadInt32(186380) <> 0)
        Else
            Holder009.Invoke(txtChequeDate, ResourceReader.ReadInt32(186384) <> 0)
            Holder009.Invoke(lblChequeDate, ResourceReader.ReadInt32(186388) <> 0)
        End If

        detailForm = InvoiceDetailFormHolder.Form
    End Sub

End Class
