' Builds a report-viewer toolbar with a PDF save button, previews the cash receipt report, and
' exports the viewed document to PDF. Each receipt button runs arCashReceiptTaxA4 and gives its
' Document to AxViewer1. The save button, wired in BuildPrintToolbar, exports whatever
' AxViewer1.Document holds at that moment.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Export.Pdf
Imports System.IO
Imports Support

Partial Public Class frmPrintSlip
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub BuildPrintToolbar()
        ' The second RemoveAt index applies to the already shortened item list, so these two calls
        ' must stay in this order.
        AxViewer1.Toolbar.ToolStrip.Items.RemoveAt(ResourceReader.ReadInt32(86616))
        AxViewer1.Toolbar.ToolStrip.Items.RemoveAt(ResourceReader.ReadInt32(86620))
        Dim saveButton As ToolStripButton = New ToolStripButton(StringTable2.GetString(84775))
        AxViewer1.Toolbar.ToolStrip.Items.Add(saveButton)
        ' The icon is set only if the file exists under the DatabaseModule.MessageText path;
        ' otherwise the button shows only its text.
        If File.Exists(DatabaseModule.MessageText & StringTable2.GetString(84804)) Then saveButton.Image = Image.FromFile(DatabaseModule.MessageText & StringTable2.GetString(84804))
        AddHandler saveButton.Click, AddressOf ExportReportToPdf
        With AxViewer1
            .TableOfContents.Enabled = (ResourceReader.ReadInt32(86624) <> 0)
        End With
    End Sub

    Private Sub PreviewCashReceipt(sender As Object, e As EventArgs) Handles ReceiptButton.Click
        ' The printer flag is set before the report is created and run. The two handlers differ
        ' only in the values read here and for the zoom.
        AppFlags.DefaultPrinter = ResourceReader.ReadInt32(86628)
        Dim newReport As arCashReceiptTaxA4 = New arCashReceiptTaxA4()
        newReport.Run()
        AxViewer1.ReportViewer.Zoom = ResourceReader.ReadSingle(86632)
        AxViewer1.Document = newReport.Document
    End Sub

    Private Sub PreviewCashReceiptCopy(sender As Object, e As EventArgs) Handles ReceiptCopyButton.Click
        AppFlags.DefaultPrinter = ResourceReader.ReadInt32(86636)
        Dim newReport As arCashReceiptTaxA4 = New arCashReceiptTaxA4()
        newReport.Run()
        AxViewer1.ReportViewer.Zoom = ResourceReader.ReadSingle(86640)
        AxViewer1.Document = newReport.Document
    End Sub

    Private Sub ExportReportToPdf(sender As Object, e As EventArgs)

        ' When the restriction matches, the click does nothing and shows no message.
        If ReportContext.ActiveDocument.CurrentUser.Credential.RestrictionSaveDoc = ResourceReader.ReadInt32(86644) Then
            Exit Sub
        Else
            Dim pdfExport As New PdfExport()
            Dim saveFileDialog As SaveFileDialog

            saveFileDialog = New SaveFileDialog()
            With saveFileDialog
                .Title = "Save"
                .Filter = "PDF (*.pdf)|*.pdf"
                .DefaultExt = StringTable2.GetString(84949)
                ' First throws if ChungTus is empty.
                .FileName = StringDateHelpers.NormalizeText(THU_TIEN_MATHANG_TAXINVOICEXML.ChungTus.First().shdon)
                .OverwritePrompt = True
            End With

            If Not saveFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then

                Exit Sub

            Else

                pdfExport.Export(AxViewer1.Document, saveFileDialog.FileName)
                ' Opens the saved PDF with its associated program; Using disposes the returned
                ' Process object.
                Using System.Diagnostics.Process.Start(saveFileDialog.FileName)
                End Using
            End If
        End If
    End Sub
End Class
