' Adds PDF and Excel export buttons to the quotation report viewer and fills the quotation form
' with its starting values. SetupToolbar removes two stock toolbar items and wires the new buttons
' to ExportToPdf and ExportToExcel. Each export handler asks for a file path, writes the viewer's
' current document there and opens the result. Both handlers check the status held in
' txtStatus.Tag, which PopulateFormFields sets from the stored defaults.
Imports System.IO
Imports DataDynamics.ActiveReports.Export.Xls
Imports DataDynamics.ActiveReports.Export.Pdf
Imports Support


Partial Public Class frmQuotationDetail
    Inherits System.Windows.Forms.Form

#Region "Variable Declaration..."
#End Region

    Private Sub SetupToolbar()
        ' The second RemoveAt runs after the first has shifted the remaining items down one place,
        ' so its index counts positions in the already shortened list.
        Me.secQuotationDetail.Toolbar.ToolStrip.Items.RemoveAt(ResourceReader.ReadInt32(97736))
        Me.secQuotationDetail.Toolbar.ToolStrip.Items.RemoveAt(ResourceReader.ReadInt32(97740))

        Dim tlbPdf As ToolStripButton = New ToolStripButton(StringTable2.GetString(84775))
        Dim tlbExcel As ToolStripButton
        ' The icon is loaded only when its file exists, so a missing image leaves a text-only
        ' button instead of Image.FromFile throwing.
        If File.Exists(DatabaseModule.MessageText & StringTable2.GetString(84804)) Then tlbPdf.Image = Image.FromFile(DatabaseModule.MessageText & StringTable2.GetString(84804))
        Me.secQuotationDetail.Toolbar.ToolStrip.Items.Add(tlbPdf)
        AddHandler tlbPdf.Click, AddressOf ExportToPdf

        tlbExcel = New ToolStripButton(StringTable2.GetString(84827))
        Me.secQuotationDetail.Toolbar.ToolStrip.Items.Add(tlbExcel)
        If File.Exists(DatabaseModule.MessageText & StringTable2.GetString(84856)) Then tlbExcel.Image = Image.FromFile(DatabaseModule.MessageText & StringTable2.GetString(84856))
        ' Visibility depends on whether the quiet-mode flag matches the resource-derived boolean,
        ' with a separate setting for each outcome.
        If AppFlags.IsQuietMode = (ResourceReader.ReadInt32(97744) <> 0) Then
            tlbExcel.Visible = (ResourceReader.ReadInt32(97748) <> 0)
        Else
            tlbExcel.Visible = (ResourceReader.ReadInt32(97752) <> 0)
        End If
        AddHandler tlbExcel.Click, AddressOf ExportToExcel

        With Me.secQuotationDetail
            .TableOfContents.Enabled = (ResourceReader.ReadInt32(97756) <> 0)
        End With
    End Sub


    Private Sub ExportToPdf(sender As System.Object, e As System.EventArgs)
        ' Tag is an Object, so this comparison is late-bound; an unapproved quotation makes the
        ' button do nothing, with no message.
        If Me.txtStatus.Tag = enmStatus.UnApprove Then Exit Sub

        Dim opdf As PdfExport
        Try
            opdf = New PdfExport
            Dim savePdf As SaveFileDialog = New SaveFileDialog()
            With savePdf
                .Filter = "Pdf Files|*.pdf"
                .FileName = "Quotation Detail"
                .DefaultExt = "*.pdf"
                .InitialDirectory = StringDateHelpers.NormalizeText(Application.StartupPath)
                .AddExtension = True
            End With
            ' Cancelling or closing the dialog returns before anything is written.
            If (savePdf.ShowDialog() <> Windows.Forms.DialogResult.OK) Then
                Exit Sub
            End If
            Dim foldernm As String = savePdf.FileName
            ' The viewer's document is exported as it stands, so it must already be generated; an
            ' empty viewer produces whatever the exporter writes for an empty document.
            opdf.Export(secQuotationDetail.Document, foldernm)
            ' Opens the file in its associated application; the Using block only releases the
            ' returned Process handle and does not wait for that application.
            Using p As Process = System.Diagnostics.Process.Start(foldernm)
            End Using
        Catch excp As Exception
            ' Failures in the dialog, the export or the launch all end here as one error box, and
            ' no partial file is removed.
            MessageBox.Show(excp.Message, StringTable2.GetString(3688), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ExportToExcel(sender As System.Object, e As System.EventArgs)
        If Me.txtStatus.Tag = enmStatus.UnApprove Then Exit Sub

        Dim opdf As PdfExport
        Dim oXls As XlsExport
        Dim oXlsExport As XlsExport
        Try
            opdf = New PdfExport
            Dim savePdf As SaveFileDialog = New SaveFileDialog()
            With savePdf
                .Filter = "Excel Files|*.xls"
                .FileName = "Quotation Detail"
                .DefaultExt = "*.xls"
                .InitialDirectory = StringDateHelpers.NormalizeText(Application.StartupPath)
                .AddExtension = True
            End With
            If (savePdf.ShowDialog() <> Windows.Forms.DialogResult.OK) Then
                Exit Sub
            End If

            Dim foldernm As String = savePdf.FileName
            oXlsExport = New XlsExport
            oXls = New XlsExport
            ' Same flow as the PDF handler, but written through the Excel exporter.
            oXls.Export(secQuotationDetail.Document, foldernm)
            Using p As Process = System.Diagnostics.Process.Start(foldernm)
            End Using
        Catch excp As Exception
            MessageBox.Show(excp.Message, StringTable2.GetString(3688), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub PopulateFormFields()
        ' All money fields start from the same text; the tax percent uses its own default.
        Me.txtSubTotal.Text = StringTable2.GetString(10638)
        Me.txtDiscount.Text = StringTable2.GetString(10638)
        Me.txtTaxPercent.Text = StringTable2.GetString(12928)
        Me.txtTaxAmount.Text = StringTable2.GetString(10638)
        Me.txtFreight.Text = StringTable2.GetString(10638)
        Me.txtNetAmount.Text = StringTable2.GetString(10638)
        ' Settings are loaded before any RecordStore.Defaults value is read below.
        DatabaseModule.LoadSettings()
        Me.txtQuotationNo.Text = CStr(RecordStore.Defaults.QuotationNo)

        With Me.cbSalesPerson
            .Items.Add(StringTable2.GetString(14250))
            .Items.Add(StringTable2.GetString(14263))
            .Items.Add(StringTable2.GetString(14272))
        End With
        Me.cbSalesPerson.SelectedIndex = ResourceReader.ReadInt32(97800)

        With Me.cmbPaymentTerms
            .Items.Add(StringTable2.GetString(14308))
            .Items.Add(StringTable2.GetString(14329))
            .Items.Add(StringTable2.GetString(14348))
            .Items.Add(StringTable2.GetString(14369))
        End With
        Me.cmbPaymentTerms.SelectedIndex = RecordStore.Defaults.PaymentTermIndex

        With Me.cbCurrency
            .Items.Add(StringTable2.GetString(61469))
            .Items.Add(StringTable2.GetString(61510))
        End With
        Me.cbCurrency.SelectedIndex = ResourceReader.ReadInt32(97804)

        ' Contact persons come from a data source, not a fixed list like the combos above.
        _comboBoxData.FillCombo(Me.cmbContactPerson, StringTable2.GetString(205785), StringTable2.GetString(183666), StringTable2.GetString(183647))

        Me.txtCustomernm.Tag = ResourceReader.ReadInt32(97808)
        Me.txtEnquiryNo.Tag = ResourceReader.ReadInt32(97812)
        ' This tag is replaced at the end of the method by the default status id, which is the
        ' value the export handlers compare.
        Me.txtStatus.Tag = ResourceReader.ReadInt32(97816)

        If RecordStore.Defaults.Remarks <> "" Then
            ' Concatenating with an empty string forces a String result.
            Me.txtInternelRemarks.Text = "" & RecordStore.Defaults.Remarks
        Else
            Me.txtInternelRemarks.Text = ""
        End If

        ' ValidityDays is added to the current date and time, so a value of 30 sets the date 30
        ' days from today.
        Me.dtValidTill.Value = Now.AddDays(RecordStore.Defaults.ValidityDays)
        ' The label shows the gap between the quotation date and the validity date just set.
        Me.lblValidDays.Text = StringDateHelpers.FormatDayDifference(Me.dtQuotationDate.Value, Me.dtValidTill.Value)
        Me.txtStatus.Text = DatabaseModule.GetRecordText(RecordStore.Defaults.StatusId)
        Me.txtStatus.Tag = RecordStore.Defaults.StatusId
    End Sub

End Class
