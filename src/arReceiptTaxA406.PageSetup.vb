' Sets up the receipt's page and fields when the report starts. Margins, orientation and paper are
' read from fixed resource offsets, and the paper choice follows the active document's bin
' setting. The data text boxes are then blanked, the cheque label comes from the string table, and
' the footer line comes from the document settings.
Imports System.Drawing.Printing
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Partial Public Class arReceiptTaxA406
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private Sub ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Dim settings As DataDynamics.ActiveReports.PageSettings = Me.PageSettings
        ' Resource values are in centimetres and are converted to inches before being assigned.
        settings.Margins.Top = ActiveReport.CmToInch(Support.ResourceReader.ReadSingle(263872))
        settings.Margins.Bottom = ActiveReport.CmToInch(Support.ResourceReader.ReadSingle(263876))
        settings.Margins.Left = ActiveReport.CmToInch(Support.ResourceReader.ReadSingle(263880))
        settings.Margins.Right = ActiveReport.CmToInch(Support.ResourceReader.ReadSingle(263884))
        settings.Orientation = CType(Support.ResourceReader.ReadInt32(263888), PageOrientation)
        ' Bin values 0 to 2 each pick their own stored paper kind; any other value leaves
        ' PaperKind as it was.
        Select Case CInt(Support.ReportContext.ActiveDocument.Settings.Bin)
            Case 0
                settings.PaperKind = CType(Support.ResourceReader.ReadInt32(263892), PaperKind)
            Case 1
                settings.PaperKind = CType(Support.ResourceReader.ReadInt32(263896), PaperKind)
            Case 2
                ' Only this bin also sets an explicit paper width and height after its paper kind.
                settings.PaperKind = CType(Support.ResourceReader.ReadInt32(263900), PaperKind)
                settings.PaperWidth = ActiveReport.CmToInch(Support.ResourceReader.ReadSingle(263904))
                settings.PaperHeight = ActiveReport.CmToInch(Support.ResourceReader.ReadSingle(263908))
        End Select
        ' Every field starts empty, so one not filled later prints blank rather than showing its
        ' designer text.
        txtClientInfo.Text = ""
        txtFax.Text = ""
        txtPat.Text = ""
        txtTel.Text = ""
        txtINPE.Text = ""
        txtRestDocNo.Text = ""
        txtAdherent.Text = ""
        txtInsName.Text = ""
        txtGroupNo.Text = ""
        txtClientAdd1.Text = ""
        txtClientAdd2.Text = ""
        txtClientZip.Text = ""
        txtClientCity.Text = ""
        txtFinalDelta.Text = ""
        txtFinalOutOfDelta.Text = ""
        txtFinalTotal.Text = ""
        txtFinalPercOOP.Text = ""
        txtFinalPercOOPDiscount.Text = ""
        txtFinalSubTotal.Text = ""
        txtFinalTotalHT.Text = ""
        txtFinalTVA.Text = ""
        txtFinalTotalDiscount.Text = ""
        txtFinalTotalCheque.Text = ""
        txtFinalTotalTTC.Text = ""
        txtFinalTotalNet.Text = ""
        txtFinalTVAHT.Text = ""
        txtFinalTTCTVA.Text = ""
        txtFinalTVATaux.Text = ""
        txtFinalTVATTC.Text = ""
        txtFinalCheque.Text = Support.StringTable2.GetString(232)
        ' A Nothing footer note becomes an empty string through CStr, and Trim strips surrounding
        ' spaces.
        txtLigneInfo.Text = Trim(CStr(Support.ReportContext.ActiveDocument.Settings.FooterNote))
    End Sub

End Class
