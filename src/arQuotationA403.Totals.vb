' Fills the report's page footer each time that section is formatted, using the quotation detail
' form held by ReportContext.ActiveDocument. Amounts are parsed from the form with CDbl and
' written with one shared format string. The net amount is then worked out from the footer fields
' themselves rather than from the form. The logo, header text, date and title follow
' RecordStore.Defaults and the form's document type, and logoImage keeps the loaded logo across
' pages.
Imports System.Drawing.Printing
Imports System.IO
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports DevExpress.XtraEditors.Filtering.Templates
Imports Support

Partial Public Class arQuotationA403
    Inherits DataDynamics.ActiveReports.ActiveReport

    ' Each image file is read once per report run and shown on every page.
    Private logoImage As Image

    ''' <summary>
    ''' This runs on every footer format, so each page repeats the same reads; CDbl throws if a form
    ''' amount box holds text that is not a number.
    ''' </summary>
    Private Sub FillQuotationTotals(sender As Object, e As EventArgs) Handles PageFooterSection.Format
        Dim objParent As frmQuotationDetail = ReportContext.ActiveDocument.QuotationDetail
        txtTotalPrice.Text = Format(CDbl(objParent.txtTotalPrice.Text), StringTable2.GetString(9062))
        txtDiscountAmount.Text = Format(CDbl(objParent.txtDiscount.Text), StringTable2.GetString(9062))
        txtNetAmount.Text = Format(CDbl(txtTotalPrice.Text) - CDbl(txtDiscountAmount.Text), StringTable2.GetString(9062))
        txtDiscountAmount.Text = Format(CDbl(objParent.txtDiscount.Text), StringTable2.GetString(9062))
        txtSocialContribution.Text = Format(CDbl(objParent.txtSocialContribution.Text), StringTable2.GetString(9062))
        ' The total, discount and contribution are read back from the report fields, so net uses
        ' the values already rounded by the display format.
        txtNetAmount.Text = Format(CDbl(txtTotalPrice.Text) - CDbl(txtDiscountAmount.Text) - CDbl(txtSocialContribution.Text), StringTable2.GetString(9062))
        txtVatAmount.Text = Format(CDbl(objParent.txtVat.Text), StringTable2.GetString(9062))
        'VAT
        If objParent.cboDocumentType.SelectedIndex = ResourceReader.ReadInt32(178204) Then
            ' When the document type index matches the stored value, VAT is also subtracted: total
            ' 100, discount 10, contribution 5 and VAT 20 give a net of 65, and the other branch
            ' gives 85.
            txtNetAmount.Text = Format(CDbl(txtTotalPrice.Text) - CDbl(txtDiscountAmount.Text) - CDbl(txtSocialContribution.Text) - CDbl(txtVatAmount.Text), StringTable2.GetString(9062))
        Else
            txtNetAmount.Text = Format(CDbl(txtTotalPrice.Text) - CDbl(txtDiscountAmount.Text) - CDbl(txtSocialContribution.Text), StringTable2.GetString(9062))
        End If

        txtTotalToPay.Text = Format(CDbl(objParent.txtTotalToPay.Text), StringTable2.GetString(9062))
        ' The words are built from the already formatted total to pay, so they match the displayed
        ' rounding.
        txtAmountInWords.Text = StringDateHelpers.ConvertCharacterSet(AmountToTextConverter.Invoke(CDbl(txtTotalToPay.Text)))

        If objParent.chkShowNote.Checked Then
            ' Concatenating with an empty string turns the Nothing that Replace returns for an
            ' empty note into an empty string.
            txtNote.Text = "" & Replace(Trim(objParent.txtNote.Text), StringTable2.GetString(232), "")
        Else
            txtNote.Text = ""
        End If

        If RecordStore.Defaults.ShowLogo Then
            If File.Exists(DatabaseModule.MessageText & RecordStore.Defaults.LogoFileName) Then
                ' The file is read only the first time and the image is reused on later pages.
                If logoImage Is Nothing Then logoImage = Image.FromFile(DatabaseModule.MessageText & RecordStore.Defaults.LogoFileName)
                picLogo.Image = logoImage
                ' In each branch, visibility comes from a stored integer and is true when it is
                ' nonzero.
                picLogo.Visible = ResourceReader.ReadInt32(178208) <> 0
            Else
                picLogo.Visible = ResourceReader.ReadInt32(178212) <> 0
            End If
        Else
            picLogo.Visible = ResourceReader.ReadInt32(178216) <> 0
        End If

        If RecordStore.Defaults.ShowHeaderText Then
            ' The trimmed header is compared with an empty string, and the case rule comes from a
            ' stored value; the 1 or 0 result must equal another stored value.
            If If(String.Compare(Trim(RecordStore.Defaults.HeaderText), "", ResourceReader.ReadInt32(178220) <> 0) = ResourceReader.ReadInt32(178224), 1, 0) = ResourceReader.ReadInt32(178228) Then
                lblHeaderText.Text = StringTable2.GetString(303845) & RecordStore.Defaults.HeaderText & StringTable2.GetString(24774)
                ' The old font is held so it can be disposed after the new one is assigned, so
                ' repeated page formats do not leave old Font objects undisposed.
                Dim oldHeaderTextFont As Font = lblHeaderText.Font
                lblHeaderText.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(178232))
                If oldHeaderTextFont IsNot Nothing Then oldHeaderTextFont.Dispose()
            End If
        End If

        If RecordStore.Defaults.ShowDate Then
            lblDate.Text = Format(objParent.dtpDate.Value, StringTable2.GetString(22572))
            Dim oldDateFont As Font = lblDate.Font
            lblDate.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(178236))
            If oldDateFont IsNot Nothing Then oldDateFont.Dispose()
        End If

        objParent = QuotationDetailFormHolder.QuotationDetailForm
        ' Only the title's prefix depends on the document type; the quotation number always sits
        ' between that prefix and the same suffix.
        Select Case ReportContext.ActiveDocument.QuotationDetail.cboDocumentType.SelectedIndex
            Case ResourceReader.ReadInt32(178240)
                lblTitle.Text = StringTable2.GetString(323279) & ReportContext.ActiveDocument.QuotationDetail.txtQuotationNumber.Text & StringTable2.GetString(10647)
            Case Else
                lblTitle.Text = StringTable2.GetString(295544) & ReportContext.ActiveDocument.QuotationDetail.txtQuotationNumber.Text & StringTable2.GetString(10647)
        End Select

    End Sub
End Class
