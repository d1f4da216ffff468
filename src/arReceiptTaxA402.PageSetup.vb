' Sets up the page and clears the report's fields when the receipt report starts. Margins and
' orientation come from the resource reader, with lengths passed through CmToInch. The paper kind
' depends on the selected index of the invoice detail form's paper size combo box. Finally the
' numbered text boxes are blanked and the printer name and paper source fields are filled.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Partial Public Class arReceiptTaxA402
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private Sub OnReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        Dim secDataDefault As DataDynamics.ActiveReports.PageSettings

        secDataDefault = Me.PageSettings

        ' Margins and orientation are applied every time, whatever paper size is selected.
        secDataDefault.Margins.Right = CmToInch(Support.ResourceReader.ReadSingle(247900))
        secDataDefault.Margins.Left = CmToInch(Support.ResourceReader.ReadSingle(247904))
        secDataDefault.Margins.Top = CmToInch(Support.ResourceReader.ReadSingle(247908))
        secDataDefault.Margins.Bottom = CmToInch(Support.ResourceReader.ReadSingle(247912))
        secDataDefault.Orientation = CType(Support.ResourceReader.ReadInt32(247916), PageOrientation)

        ' Only indexes 0 to 2 change the paper kind. Any other index, including -1 when nothing is
        ' selected, leaves the paper kind as the report already had it.
        Select Case frmInvoiceDetail._paperSizeComboBox.SelectedIndex
            Case 0
                secDataDefault.PaperKind = CType(Support.ResourceReader.ReadInt32(247920), System.Drawing.Printing.PaperKind)
            Case 1
                secDataDefault.PaperKind = CType(Support.ResourceReader.ReadInt32(247924), System.Drawing.Printing.PaperKind)
            Case 2 ' Continuous sheets
                secDataDefault.PaperKind = CType(Support.ResourceReader.ReadInt32(247928), System.Drawing.Printing.PaperKind)
                ' Only the continuous-sheet case also sets an explicit paper height and width,
                ' converted from centimetres the same way as the margins.
                secDataDefault.PaperHeight = CmToInch(Support.ResourceReader.ReadSingle(247932))
                secDataDefault.PaperWidth = CmToInch(Support.ResourceReader.ReadSingle(247936))
        End Select

        secDataDefault = Support.PageSettingsHolder.PageSettings

        ' All twenty-nine numbered text boxes start the run with empty text.
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        TextBox5.Text = ""
        TextBox6.Text = ""
        TextBox7.Text = ""
        TextBox8.Text = ""
        TextBox9.Text = ""
        TextBox10.Text = ""
        TextBox11.Text = ""
        TextBox12.Text = ""
        TextBox13.Text = ""
        TextBox14.Text = ""
        TextBox15.Text = ""
        TextBox16.Text = ""
        TextBox17.Text = ""
        TextBox18.Text = ""
        TextBox19.Text = ""
        TextBox20.Text = ""
        TextBox21.Text = ""
        TextBox22.Text = ""
        TextBox23.Text = ""
        TextBox24.Text = ""
        TextBox25.Text = ""
        TextBox26.Text = ""
        TextBox27.Text = ""
        TextBox28.Text = ""
        TextBox29.Text = ""

        'Printer Information Default
        txtPrinterName.Text = Support.StringTable2.GetString(232)
        ' Trim strips surrounding spaces from the source name reported by the report's own
        ' printer.
        txtPaperSource.Text = Trim(Me.Printer.PaperSource.SourceName)

    End Sub

End Class
