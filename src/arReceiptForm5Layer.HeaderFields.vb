' Fills the company and invoice controls of an ActiveReports layout when the report starts, using
' the product settings in RecordStore.Product and the controls of the active invoice-detail form.
' One handler does all the work in a fixed order. First it chooses a logo source and places the
' company name and address controls. Next it builds the company name, a phone/fax line and an
' email/website line, and joins them into the address text. Last it copies the customer, invoice
' and date values from the form, and sets the two date controls from the form's checkboxes. The
' phone and contact lines must exist before the address is composed, because the address text
' embeds them or has them appended.
Imports Support

Partial Public Class arReceiptForm5Layer
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Runs when the report raises ReportStart. It reads global state (RecordStore.Product,
    ''' ReportContext.ActiveDocument) and writes only to this report's controls. It therefore
    ''' assumes an active document with an InvoiceDetail form is present at that moment.
    ''' </summary>
    Private Sub BindInvoiceDetailFields(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ReportStart
        ' Both strings start empty and stay empty when no phone/fax or email/website case matches.
        ' The empty value is still placed into the address parts or appended, so later code never
        ' sees Nothing.
        Dim phoneLine, contactLine As String
        Dim parts As String()
        Dim invoiceDetail As frmInvoiceDetail
        ' matched first holds the SlotHolder115 result on a value built from
        ' DatabaseModule.MessageText and the product's LogoFileName. The variable is reused later
        ' for the phone/fax test and the city test, so its value here matters only to the logo
        ' branch.
        Dim matched As Boolean = SlotHolder115.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, RecordStore.Product.LogoFileName))
        Dim condition As Boolean

        ' Company logo
        If matched Then
            ' The form's chkShowLogo checkbox is consulted only when the first test passed. When
            ' that test fails, the Else branch below skips the checkbox and goes straight to the
            ' fallback sources.
            condition = BoolConverter.Apply(ReportContext.ActiveDocument.InvoiceDetail.chkShowLogo)
            If condition Then
                ' Product-logo path: picLogo gets the image built from the product's LogoFileName
                ' and is passed to PictureZoomSetter. The name and address controls then get their
                ' own set of four Single values read from ResourceReader.
                InstanceHolder113.Apply(picLogo, SelfHolder013.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, RecordStore.Product.LogoFileName)))
                Holder009.Apply(picLogo, ResourceReader.ReadInt32(221464) <> 0)
                PictureZoomSetter.Invoke(picLogo)
                InstanceHolder126.Apply(txtCompanyName, InstanceHolder108.Invoke(ResourceReader.ReadSingle(221468)))
                ReportControlWidthSetter.Invoke(txtCompanyName, InstanceHolder108.Invoke(ResourceReader.ReadSingle(221472)))
                InstanceHolder126.Apply(txtCompanyAddress, InstanceHolder108.Invoke(ResourceReader.ReadSingle(221476)))
                ReportControlWidthSetter.Invoke(txtCompanyAddress, InstanceHolder108.Invoke(ResourceReader.ReadSingle(221480)))
            Else
                ' Fallback when the checkbox is off. The same SlotHolder115 test is applied to the
                ' fixed StringTable2 entry 295691. If it passes, that file's image is used;
                ' otherwise the built-in LogoImageHolder.LogoImage is used. Both routes finish
                ' with RouteHolder instead of PictureZoomSetter.
                condition = SlotHolder115.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, StringTable2.GetString(295691)))
                If condition Then
                    InstanceHolder113.Apply(picLogo, SelfHolder013.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                    Holder009.Apply(picLogo, ResourceReader.ReadInt32(221484) <> 0)
                    RouteHolder.Apply(picLogo)
                Else
                    InstanceHolder113.Apply(picLogo, LogoImageHolder.LogoImage)
                    Holder009.Apply(picLogo, ResourceReader.ReadInt32(221488) <> 0)
                    RouteHolder.Apply(picLogo)
                End If
                ' Name and address placement for the checkbox-off case uses a separate group of
                ' four resource Singles (221492 to 221504). Changing the layout here does not
                ' affect the product-logo path or the outer Else path.
                InstanceHolder126.Apply(txtCompanyName, InstanceHolder108.Invoke(ResourceReader.ReadSingle(221492)))
                ReportControlWidthSetter.Invoke(txtCompanyName, InstanceHolder108.Invoke(ResourceReader.ReadSingle(221496)))
                InstanceHolder126.Apply(txtCompanyAddress, InstanceHolder108.Invoke(ResourceReader.ReadSingle(221500)))
                ReportControlWidthSetter.Invoke(txtCompanyAddress, InstanceHolder108.Invoke(ResourceReader.ReadSingle(221504)))
            End If
        Else
            ' Same two-way fallback as the checkbox-off case, taken when the first LogoFileName
            ' test failed. The Boolean and position values come from their own resource offsets,
            ' so each of the three logo cases can be tuned independently.
            condition = SlotHolder115.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, StringTable2.GetString(295691)))
            If condition Then
                InstanceHolder113.Apply(picLogo, SelfHolder013.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                Holder009.Apply(picLogo, ResourceReader.ReadInt32(221508) <> 0)
                RouteHolder.Apply(picLogo)
            Else
                InstanceHolder113.Apply(picLogo, LogoImageHolder.LogoImage)
                Holder009.Apply(picLogo, ResourceReader.ReadInt32(221512) <> 0)
                RouteHolder.Apply(picLogo)
            End If
            InstanceHolder126.Apply(txtCompanyName, InstanceHolder108.Invoke(ResourceReader.ReadSingle(221516)))
            ReportControlWidthSetter.Invoke(txtCompanyName, InstanceHolder108.Invoke(ResourceReader.ReadSingle(221520)))
            InstanceHolder126.Apply(txtCompanyAddress, InstanceHolder108.Invoke(ResourceReader.ReadSingle(221524)))
            ReportControlWidthSetter.Invoke(txtCompanyAddress, InstanceHolder108.Invoke(ResourceReader.ReadSingle(221528)))
        End If

        ' Company name
        condition = If(SlotHolder106.Invoke(RecordStore.Product.TradingName, "", ResourceReader.ReadInt32(221532) <> 0) = ResourceReader.ReadInt32(221536), 1, 0) = ResourceReader.ReadInt32(221540)
        ' The company name takes the multi-part form only when the TradingName test passes. Here
        ' five slots of the parts array are filled: an empty string, the CompanyName result, a
        ' StringTable2 separator, the trading name and a closing StringTable2 entry. The array
        ' goes to SharedHolder031. Otherwise the name is just the CompanyName result prefixed via
        ' DayHolder.
        If condition Then
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(221544))
            parts(ResourceReader.ReadInt32(221548)) = ""
            parts(ResourceReader.ReadInt32(221552)) = SelfHolder042.Invoke(RecordStore.Product.CompanyName)
            parts(ResourceReader.ReadInt32(221556)) = StringTable2.GetString(326890)
            parts(ResourceReader.ReadInt32(221560)) = RecordStore.Product.TradingName
            parts(ResourceReader.ReadInt32(221564)) = StringTable2.GetString(24774)
            ProtectedSelfHolder040.Apply(txtCompanyName, SharedHolder031.Invoke(parts))
        Else
            ProtectedSelfHolder040.Apply(txtCompanyName, DayHolder.Invoke("", SelfHolder042.Invoke(RecordStore.Product.CompanyName)))
        End If

        ' Phone line
        phoneLine = String.Empty
        ' The ShowPhoneLabels flag chooses between two label sets from StringTable2: the 3268xx
        ' entries here and the 2957xx entries in the Else branch. The three-case structure is the
        ' same in both.
        condition = If(RecordStore.Product.ShowPhoneLabels, 1, 0) = ResourceReader.ReadInt32(221568)
        If condition Then
            ' Case 1 requires both the Phone and Fax tests to pass and yields label, phone, second
            ' label and fax through SharedHolder138. The tests are evaluated with And, not
            ' AndAlso, so both SlotHolder106 calls always run.
            matched = (If(SlotHolder106.Invoke(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(221572) <> 0) = ResourceReader.ReadInt32(221576), 1, 0) = ResourceReader.ReadInt32(221580)) And (If(SlotHolder106.Invoke(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(221584) <> 0) = ResourceReader.ReadInt32(221588), 1, 0) = ResourceReader.ReadInt32(221592))
            If matched Then
                phoneLine = SharedHolder138.Invoke(StringTable2.GetString(326897), RecordStore.Product.Phone, StringTable2.GetString(326916), RecordStore.Product.Fax)
            Else
                ' Case 2 pairs the wrapped Phone test from case 1 with a direct comparison on Fax
                ' and yields only the phone with its label. Case 3 mirrors this with the tests
                ' swapped and yields only the fax. If none of the three holds, phoneLine stays
                ' empty.
                condition = (If(SlotHolder106.Invoke(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(221596) <> 0) = ResourceReader.ReadInt32(221600), 1, 0) = ResourceReader.ReadInt32(221604)) And SlotHolder106.Invoke(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(221608) <> 0) = ResourceReader.ReadInt32(221612)
                If condition Then
                    phoneLine = DayHolder.Invoke(StringTable2.GetString(326897), RecordStore.Product.Phone)
                Else
                    condition = SlotHolder106.Invoke(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(221616) <> 0) = ResourceReader.ReadInt32(221620) And (If(SlotHolder106.Invoke(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(221624) <> 0) = ResourceReader.ReadInt32(221628), 1, 0) = ResourceReader.ReadInt32(221632))
                    If condition Then
                        phoneLine = DayHolder.Invoke(StringTable2.GetString(326933), RecordStore.Product.Fax)
                    End If
                End If
            End If
        Else
            condition = (If(SlotHolder106.Invoke(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(221636) <> 0) = ResourceReader.ReadInt32(221640), 1, 0) = ResourceReader.ReadInt32(221644)) And (If(SlotHolder106.Invoke(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(221648) <> 0) = ResourceReader.ReadInt32(221652), 1, 0) = ResourceReader.ReadInt32(221656))
            If condition Then
                phoneLine = SharedHolder138.Invoke(StringTable2.GetString(295765), RecordStore.Product.Phone, StringTable2.GetString(295780), RecordStore.Product.Fax)
            Else
                condition = (If(SlotHolder106.Invoke(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(221660) <> 0) = ResourceReader.ReadInt32(221664), 1, 0) = ResourceReader.ReadInt32(221668)) And SlotHolder106.Invoke(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(221672) <> 0) = ResourceReader.ReadInt32(221676)
                If condition Then
                    phoneLine = DayHolder.Invoke(StringTable2.GetString(295765), RecordStore.Product.Phone)
                Else
                    condition = SlotHolder106.Invoke(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(221680) <> 0) = ResourceReader.ReadInt32(221684) And (If(SlotHolder106.Invoke(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(221688) <> 0) = ResourceReader.ReadInt32(221692), 1, 0) = ResourceReader.ReadInt32(221696))
                    If condition Then
                        phoneLine = DayHolder.Invoke(StringTable2.GetString(295797), RecordStore.Product.Fax)
                    End If
                End If
            End If
        End If

        ' Contact line
        contactLine = String.Empty
        ' The email/website line follows the same three-case pattern as the phone line but uses no
        ' labels. Both present gives email, the StringTable2 130359 separator and website. One
        ' present gives just that value. Neither leaves contactLine empty.
        condition = (If(SlotHolder106.Invoke(RecordStore.Product.Email, "", ResourceReader.ReadInt32(221700) <> 0) = ResourceReader.ReadInt32(221704), 1, 0) = ResourceReader.ReadInt32(221708)) And (If(SlotHolder106.Invoke(RecordStore.Product.Website, "", ResourceReader.ReadInt32(221712) <> 0) = ResourceReader.ReadInt32(221716), 1, 0) = ResourceReader.ReadInt32(221720))
        If condition Then
            contactLine = SharedHolder138.Invoke("", RecordStore.Product.Email, StringTable2.GetString(130359), RecordStore.Product.Website)
        Else
            condition = (If(SlotHolder106.Invoke(RecordStore.Product.Email, "", ResourceReader.ReadInt32(221724) <> 0) = ResourceReader.ReadInt32(221728), 1, 0) = ResourceReader.ReadInt32(221732)) And SlotHolder106.Invoke(RecordStore.Product.Website, "", ResourceReader.ReadInt32(221736) <> 0) = ResourceReader.ReadInt32(221740)
            If condition Then
                contactLine = DayHolder.Invoke("", RecordStore.Product.Email)
            Else
                condition = SlotHolder106.Invoke(RecordStore.Product.Email, "", ResourceReader.ReadInt32(221744) <> 0) = ResourceReader.ReadInt32(221748) And (If(SlotHolder106.Invoke(RecordStore.Product.Website, "", ResourceReader.ReadInt32(221752) <> 0) = ResourceReader.ReadInt32(221756), 1, 0) = ResourceReader.ReadInt32(221760))
                If condition Then
                    contactLine = DayHolder.Invoke("", RecordStore.Product.Website)
                End If
            End If
        End If

        ' Company address
        condition = If(RecordStore.Product.ShowPhoneLabels, 1, 0) = ResourceReader.ReadInt32(221764)
        If condition Then
            ' matched is reused for a test on the City result against StringTable2 entry 109006.
            ' The result picks one of two labelled address layouts. They differ in the separators
            ' written between Address, Area, City and PinCode, and in whether Address goes through
            ' SelfHolder042.
            matched = SlotHolder106.Invoke(SelfHolder042.Invoke(RecordStore.Product.City), StringTable2.GetString(109006), ResourceReader.ReadInt32(221768) <> 0) = ResourceReader.ReadInt32(221772)
            If matched Then
                ' Every address layout places phoneLine last, after the 130359 separator. So the
                ' phone text is inside txtCompanyAddress, and an empty phoneLine still leaves that
                ' trailing separator in the parts.
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(221776))
                parts(ResourceReader.ReadInt32(221780)) = ""
                parts(ResourceReader.ReadInt32(221784)) = RecordStore.Product.Address
                parts(ResourceReader.ReadInt32(221788)) = StringTable2.GetString(69591)
                parts(ResourceReader.ReadInt32(221792)) = SelfHolder042.Invoke(RecordStore.Product.Area)
                parts(ResourceReader.ReadInt32(221796)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(221800)) = SelfHolder042.Invoke(RecordStore.Product.City)
                parts(ResourceReader.ReadInt32(221804)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(221808)) = SelfHolder042.Invoke(RecordStore.Product.PinCode)
                parts(ResourceReader.ReadInt32(221812)) = StringTable2.GetString(130359)
                parts(ResourceReader.ReadInt32(221816)) = phoneLine
                ProtectedSelfHolder040.Apply(txtCompanyAddress, SharedHolder031.Invoke(parts))
            Else
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(221820))
                parts(ResourceReader.ReadInt32(221824)) = ""
                parts(ResourceReader.ReadInt32(221828)) = SelfHolder042.Invoke(RecordStore.Product.Address)
                parts(ResourceReader.ReadInt32(221832)) = StringTable2.GetString(69574)
                parts(ResourceReader.ReadInt32(221836)) = SelfHolder042.Invoke(RecordStore.Product.Area)
                parts(ResourceReader.ReadInt32(221840)) = StringTable2.GetString(69581)
                parts(ResourceReader.ReadInt32(221844)) = SelfHolder042.Invoke(RecordStore.Product.City)
                parts(ResourceReader.ReadInt32(221848)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(221852)) = SelfHolder042.Invoke(RecordStore.Product.PinCode)
                parts(ResourceReader.ReadInt32(221856)) = StringTable2.GetString(130359)
                parts(ResourceReader.ReadInt32(221860)) = phoneLine
                ProtectedSelfHolder040.Apply(txtCompanyAddress, SharedHolder031.Invoke(parts))
            End If
        Else
            ' Unlabelled layout: Address is used as is, and the same 69588 separator goes between
            ' every pair of fields.
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(221864))
            parts(ResourceReader.ReadInt32(221868)) = ""
            parts(ResourceReader.ReadInt32(221872)) = RecordStore.Product.Address
            parts(ResourceReader.ReadInt32(221876)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(221880)) = SelfHolder042.Invoke(RecordStore.Product.Area)
            parts(ResourceReader.ReadInt32(221884)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(221888)) = SelfHolder042.Invoke(RecordStore.Product.City)
            parts(ResourceReader.ReadInt32(221892)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(221896)) = SelfHolder042.Invoke(RecordStore.Product.PinCode)
            parts(ResourceReader.ReadInt32(221900)) = StringTable2.GetString(130359)
            parts(ResourceReader.ReadInt32(221904)) = phoneLine
            ProtectedSelfHolder040.Apply(txtCompanyAddress, SharedHolder031.Invoke(parts))
        End If

        ' Uses Or, so the contact line is appended when either email or website passes. The append
        ' reads txtCompanyAddress's current text back through TextConverter, so this must come
        ' after one of the three address writes above; placed earlier, that write would discard
        ' it.
        condition = (If(SlotHolder106.Invoke(RecordStore.Product.Email, "", ResourceReader.ReadInt32(221908) <> 0) = ResourceReader.ReadInt32(221912), 1, 0) = ResourceReader.ReadInt32(221916)) Or (If(SlotHolder106.Invoke(RecordStore.Product.Website, "", ResourceReader.ReadInt32(221920) <> 0) = ResourceReader.ReadInt32(221924), 1, 0) = ResourceReader.ReadInt32(221928))
        If condition Then
            ProtectedSelfHolder040.Apply(txtCompanyAddress, InstanceHolder095.Invoke(TextConverter.Apply(txtCompanyAddress), StringTable2.GetString(130359), contactLine))
        End If
        ' The tax number gets its own control through DayHolder with an empty first argument, the
        ' same pattern used for the single-value contact and address fields.
        ProtectedSelfHolder040.Apply(txtTaxNumber, DayHolder.Invoke("", RecordStore.Product.TaxNumber))

        ' Invoice detail fields
        invoiceDetail = ReportContext.ActiveDocument.InvoiceDetail
        ProtectedSelfHolder040.Apply(txtCustomerName, SelfHolder042.Invoke(Holder045.Apply(invoiceDetail.txtCustomerName)))
        ProtectedSelfHolder040.Apply(txtCustomerAddress, DayHolder.Invoke("", SelfHolder042.Invoke(Holder045.Apply(invoiceDetail.txtCustomerAddress))))
        ProtectedSelfHolder040.Apply(txtCustomerCity, DayHolder.Invoke("", SelfHolder042.Invoke(Holder045.Apply(invoiceDetail.txtCustomerCity))))
        ProtectedSelfHolder040.Apply(txtCustomerState, DayHolder.Invoke("", Holder045.Apply(invoiceDetail.txtState)))
        ' txtCustomerAddress2 is written only when the SlotHolder078 test on the customer address
        ' passes. It takes its text from the form's txtCompanyAddress control. When the test
        ' fails, the report control keeps whatever text it had before.
        condition = SlotHolder078.Invoke(PloverHolder.Apply(invoiceDetail.txtCustomerAddress), ResourceReader.ReadInt32(221932), ResourceReader.ReadInt32(221936) <> 0)
        If condition Then
            ProtectedSelfHolder040.Apply(txtCustomerAddress2, Holder045.Apply(invoiceDetail.txtCompanyAddress))
        End If
        ProtectedSelfHolder040.Apply(txtCustomerPhone, DayHolder.Invoke("", Holder045.Apply(invoiceDetail.txtPhone)))
        ' The _telephoneTextBox value is appended after the phone already written to
        ' txtCustomerPhone, using StringTable2 entry 326948 as the separator. That is why this
        ' step must follow the txtCustomerPhone assignment above.
        condition = If(SlotHolder106.Invoke(SelfHolder042.Invoke(Holder045.Apply(invoiceDetail._telephoneTextBox)), "", ResourceReader.ReadInt32(221940) <> 0) = ResourceReader.ReadInt32(221944), 1, 0) = ResourceReader.ReadInt32(221948)
        If condition Then
            ProtectedSelfHolder040.Apply(txtCustomerPhone, InstanceHolder095.Invoke(TextConverter.Apply(txtCustomerPhone), StringTable2.GetString(326948), SelfHolder042.Invoke(Holder045.Apply(invoiceDetail._telephoneTextBox))))
        End If
        ProtectedSelfHolder040.Apply(txtInvoiceNo, SelfHolder042.Invoke(Holder045.Apply(invoiceDetail.txtBillNo)))
        ProtectedSelfHolder040.Apply(txtReference, SelfHolder042.Invoke(Holder045.Apply(invoiceDetail.txtReference)))
        ' The invoice date goes through four steps before formatting: DateTextConverter,
        ' SelfHolder042, ValueToDateConverter, then InstanceHolder093. The due date is formatted
        ' directly from the picker value. Each uses its own DateFormat read from ResourceReader.
        ProtectedSelfHolder040.Apply(txtInvoiceDate, DayHolder.Invoke("", InstanceHolder093.Invoke(ValueToDateConverter.Invoke(SelfHolder042.Invoke(DateTextConverter.Invoke(InstanceHolder115.Apply(invoiceDetail.dtpInvoiceDate)))), CType(ResourceReader.ReadInt32(221952), DateFormat))))
        ProtectedSelfHolder040.Apply(txtDueDate, DayHolder.Invoke("", InstanceHolder093.Invoke(InstanceHolder115.Apply(invoiceDetail.dtpDueDate), CType(ResourceReader.ReadInt32(221956), DateFormat))))

        ' Each date checkbox selects one of two resource-stored Booleans passed to Holder009 for
        ' its date control. The invoice and due dates are decided independently.
        condition = BoolConverter.Apply(invoiceDetail.chkInvoiceDate)
        If condition Then
            Holder009.Apply(txtInvoiceDate, ResourceReader.ReadInt32(221960) <> 0)
        Else
            Holder009.Apply(txtInvoiceDate, ResourceReader.ReadInt32(221964) <> 0)
        End If
        condition = BoolConverter.Apply(invoiceDetail.chkDueDate)
        If condition Then
            Holder009.Apply(txtDueDate, ResourceReader.ReadInt32(221968) <> 0)
        Else
            Holder009.Apply(txtDueDate, ResourceReader.ReadInt32(221972) <> 0)
        End If
        invoiceDetail = InvoiceDetailFormHolder.Form
    End Sub
End Class
