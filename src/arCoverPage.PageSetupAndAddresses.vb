' Fills an invoice cover page when the report starts. Page margins, orientation and paper size
' come from stored resource values. Company lines come from the shared defaults record. Client,
' postal code, account, reference, amount and description come from the fields of the invoice
' detail form. Separators and labels between the parts are looked up from a string table. English
' or local ordering is chosen by a defaults flag for the company address and by form checkboxes
' for the client address.
Imports System.Drawing.Printing
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports Support

Partial Public Class arCoverPage
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Runs on ReportStart, before any section is laid out, so the page settings and field texts
    ''' set here are in place when rendering begins.
    ''' </summary>
    Private Sub PopulateCoverPage(sender As Object, e As EventArgs) Handles Me.ReportStart
        Dim clientAddress, clientCity, clientCountry, clientPostalCode, clientProvince, phoneText, contactText As String

        ' Resource values for sizes are in centimetres and are turned into inches with CmToInch;
        ' orientation and paper kind are stored as integers and cast to their enums.
        With Me.PageSettings
            .Margins.Bottom = ActiveReport.CmToInch(ResourceReader.ReadSingle(158780))
            .Margins.Left = ActiveReport.CmToInch(ResourceReader.ReadSingle(158784))
            .Margins.Right = ActiveReport.CmToInch(ResourceReader.ReadSingle(158788))
            .Margins.Top = ActiveReport.CmToInch(ResourceReader.ReadSingle(158792))
            .Orientation = CType(ResourceReader.ReadInt32(158796), PageOrientation)
            .PaperKind = CType(ResourceReader.ReadInt32(158800), PaperKind)
            .PaperHeight = ActiveReport.CmToInch(ResourceReader.ReadSingle(158804))
            .PaperWidth = ActiveReport.CmToInch(ResourceReader.ReadSingle(158808))
        End With

        ' Every field is cleared first, so a field that no branch below fills stays blank instead
        ' of keeping designer text; only the title gets a fixed table string.
        txtCompanyName.Text = ""
        txtCompanyAddress.Text = ""
        txtClientName.Text = ""
        txtClientAddress.Text = ""
        lblPostalCode1.Text = ""
        lblPostalCode2.Text = ""
        lblPostalCode3.Text = ""
        lblPostalCode4.Text = ""
        lblPostalCode5.Text = ""
        rtfComment.Text = ""
        txtAccountNumber.Text = ""
        txtReference.Text = ""
        txtAmount.Text = ""
        txtDescription.Text = ""
        txtTitle.Text = StringTable2.GetString(10638)
        txtFooter.Text = ""

        ' The My.Forms default instance is read, so the report picks up whatever is currently
        ' typed in that form; the form must be filled before this report runs.
        Dim frmDetail As frmInvoiceDetail = My.Forms.frmInvoiceDetail

        ' The company code and its surrounding table strings are added only when a code exists;
        ' otherwise only the trimmed name is shown.
        If RecordStore.Defaults.CompanyCode <> "" Then
            txtCompanyName.Text = "" & Trim(RecordStore.Defaults.CompanyName) & StringTable2.GetString(344) & RecordStore.Defaults.CompanyCode & StringTable2.GetString(24774)
        Else
            txtCompanyName.Text = "" & Trim(RecordStore.Defaults.CompanyName)
        End If

        ' An empty phone gives an empty phoneText, so no phone label is added; the label text
        ' depends on UseEnglish.
        phoneText = String.Empty
        If RecordStore.Defaults.UseEnglish Then
            If RecordStore.Defaults.Phone <> "" Then
                phoneText = StringTable2.GetString(295710) & RecordStore.Defaults.Phone
            Else
                phoneText = ""
            End If
        Else
            If RecordStore.Defaults.Phone <> "" Then
                phoneText = StringTable2.GetString(295765) & RecordStore.Defaults.Phone
            Else
                phoneText = ""
            End If
        End If

        contactText = String.Empty
        ' Four cases: fax and email joined by a separator, either one alone, or neither, which
        ' leaves contactText empty so the append below is skipped.
        If RecordStore.Defaults.Fax <> "" And RecordStore.Defaults.Email <> "" Then
            contactText = "" & RecordStore.Defaults.Fax & StringTable2.GetString(130359) & RecordStore.Defaults.Email
        ElseIf RecordStore.Defaults.Fax <> "" And RecordStore.Defaults.Email = "" Then
            contactText = "" & RecordStore.Defaults.Fax
        ElseIf RecordStore.Defaults.Fax = "" And RecordStore.Defaults.Email <> "" Then
            contactText = "" & RecordStore.Defaults.Email
        End If

        ' In English mode the separators depend on whether the trimmed province matches a
        ' particular table entry; the local layout uses one fixed set of separators.
        If RecordStore.Defaults.UseEnglish Then
            If Trim(RecordStore.Defaults.Province) = StringTable2.GetString(109006) Then
                txtCompanyAddress.Text = "" & RecordStore.Defaults.Address & StringTable2.GetString(308861) & Trim(RecordStore.Defaults.City) & StringTable2.GetString(69588) & Trim(RecordStore.Defaults.Province) & StringTable2.GetString(130359) & Trim(RecordStore.Defaults.PostalCode) & StringTable2.GetString(130359) & phoneText
            Else
                txtCompanyAddress.Text = "" & Trim(RecordStore.Defaults.Address) & StringTable2.GetString(308872) & Trim(RecordStore.Defaults.City) & StringTable2.GetString(69581) & Trim(RecordStore.Defaults.Province) & StringTable2.GetString(130359) & Trim(RecordStore.Defaults.PostalCode) & StringTable2.GetString(130359) & phoneText
            End If
        Else
            txtCompanyAddress.Text = "" & RecordStore.Defaults.Address & StringTable2.GetString(130359) & Trim(RecordStore.Defaults.City) & StringTable2.GetString(69588) & Trim(RecordStore.Defaults.Province) & StringTable2.GetString(69588) & Trim(RecordStore.Defaults.PostalCode) & StringTable2.GetString(130359) & phoneText
        End If
        ' Fax and email go last, after the phone part, behind one more separator.
        If contactText <> "" Then
            txtCompanyAddress.Text = txtCompanyAddress.Text & StringTable2.GetString(130359) & contactText
        End If

        txtClientName.Text = frmDetail.txtClientName.Text
        clientAddress = Trim(frmDetail.txtAddress.Text)
        clientCity = Trim(frmDetail._customerAmphurTextBox.Text)
        clientProvince = Trim(frmDetail.txtProvince.Text)
        clientPostalCode = Trim(frmDetail.txtPostalCode.Text)
        clientCountry = Trim(frmDetail.txtCountry.Text)

        ' In full-address mode each separator is added only when the part after it is present. For
        ' example, with a city but no province, only the address, one separator and the city are
        ' shown.
        If frmDetail.chkFullAddress.Checked Then
            If frmDetail.chkEnglishFormat.Checked Then
                If clientCity <> "" And clientProvince <> "" Then
                    txtClientAddress.Text = clientAddress & StringTable2.GetString(69574) & clientCity & StringTable2.GetString(69581) & clientProvince
                ElseIf clientCity <> "" And clientProvince = "" Then
                    txtClientAddress.Text = clientAddress & StringTable2.GetString(69574) & clientCity
                ElseIf clientCity = "" And clientProvince <> "" Then
                    txtClientAddress.Text = clientAddress & StringTable2.GetString(69581) & clientProvince
                Else
                    txtClientAddress.Text = clientAddress
                End If
            Else
                If clientCity <> "" And clientProvince <> "" Then
                    txtClientAddress.Text = clientAddress & StringTable2.GetString(69591) & clientCity & StringTable2.GetString(69588) & clientProvince
                ElseIf clientCity <> "" And clientProvince = "" Then
                    txtClientAddress.Text = clientAddress & StringTable2.GetString(69591) & clientCity
                ElseIf clientCity = "" And clientProvince <> "" Then
                    txtClientAddress.Text = clientAddress & StringTable2.GetString(69588) & clientProvince
                Else
                    txtClientAddress.Text = clientAddress
                End If
            End If
        Else
            ' Without full-address mode, both separators are always inserted, even when city or
            ' province is empty.
            txtClientAddress.Text = clientAddress & StringTable2.GetString(130359) & clientCity & StringTable2.GetString(69588) & clientProvince
        End If

        ' The untrimmed postal code is split into five single-box labels by Mid with stored start
        ' and length values. Mid returns an empty string when the start is past the end, so a
        ' short code leaves the later boxes blank.
        If frmDetail.txtPostalCode.Text <> "" Then
            lblPostalCode1.Text = Mid(frmDetail.txtPostalCode.Text, ResourceReader.ReadInt32(159304), ResourceReader.ReadInt32(159308))
            lblPostalCode2.Text = Mid(frmDetail.txtPostalCode.Text, ResourceReader.ReadInt32(159312), ResourceReader.ReadInt32(159316))
            lblPostalCode3.Text = Mid(frmDetail.txtPostalCode.Text, ResourceReader.ReadInt32(159320), ResourceReader.ReadInt32(159324))
            lblPostalCode4.Text = Mid(frmDetail.txtPostalCode.Text, ResourceReader.ReadInt32(159328), ResourceReader.ReadInt32(159332))
            lblPostalCode5.Text = Mid(frmDetail.txtPostalCode.Text, ResourceReader.ReadInt32(159336), ResourceReader.ReadInt32(159340))
        End If

        txtAccountNumber.Text = frmDetail.txtAccountNumber.Text
        ' A blank reference shows a default table string; otherwise the trimmed reference is used.
        If frmDetail.txtReference.Text = "" Then
            txtReference.Text = StringTable2.GetString(3428)
        Else
            txtReference.Text = "" & Trim(frmDetail.txtReference.Text)
        End If
        ' CDbl converts the net total with the current culture and raises an exception if the text
        ' is not numeric, which includes empty text; the result is then formatted with a pattern
        ' from the string table.
        txtAmount.Text = Format(CDbl(frmDetail._netTotalTextBox.Text), StringTable2.GetString(9062))
        txtDescription.Text = frmDetail.txtDescription.Text
    End Sub

End Class
