' Lays out the receipt page and resets its text fields each time the report starts. Margins,
' orientation and paper kind come from stored resource values, and the paper kind depends on the
' active document's HIS show setting. Labels 1 through 33 are emptied, then Label34 and TextBox1
' are filled from the string table and the receipt caption.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document


Partial Public Class arReceiptA407
    Inherits DataDynamics.ActiveReports.ActiveReport


    ''' <summary>
    ''' Runs on ReportStart, so these settings are in place before any section is laid out.
    ''' </summary>
    Private Sub ApplyPageSettings(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Dim c As PageSettings = Me.PageSettings
        ' Each margin is read as a single and passed through CmToInch before it is stored.
        c.Margins.Top = CmToInch(Global.Support.ResourceReader.ReadSingle(208064))
        c.Margins.Bottom = CmToInch(Global.Support.ResourceReader.ReadSingle(208068))
        c.Margins.Left = CmToInch(Global.Support.ResourceReader.ReadSingle(208072))
        c.Margins.Right = CmToInch(Global.Support.ResourceReader.ReadSingle(208076))
        c.Orientation = CType(Global.Support.ResourceReader.ReadInt32(208080), PageOrientation)
        ' There is no Case Else, so any other show value leaves PaperKind as the report already
        ' had it.
        Select Case Global.Support.ReportContext.ActiveDocument.HIS.ShowValue
            Case HISShow.PortraitA4A5
                c.PaperKind = CType(Global.Support.ResourceReader.ReadInt32(208084), Drawing.Printing.PaperKind)
            Case HISShow.LandscapeA4
                c.PaperKind = CType(Global.Support.ResourceReader.ReadInt32(208088), Drawing.Printing.PaperKind)
            Case HISShow.LandscapeA5
                c.PaperKind = CType(Global.Support.ResourceReader.ReadInt32(208092), Drawing.Printing.PaperKind)
                ' Only the landscape A5 case also sets explicit paper width and height.
                c.PaperWidth = CmToInch(Global.Support.ResourceReader.ReadSingle(208096))
                c.PaperHeight = CmToInch(Global.Support.ResourceReader.ReadSingle(208100))
        End Select
        Label1.Text = ""
        Label2.Text = ""
        Label3.Text = ""
        Label4.Text = ""
        Label5.Text = ""
        Label6.Text = ""
        Label7.Text = ""
        Label8.Text = ""
        Label9.Text = ""
        Label10.Text = ""
        Label11.Text = ""
        Label12.Text = ""
        Label13.Text = ""
        Label14.Text = ""
        Label15.Text = ""
        Label16.Text = ""
        Label17.Text = ""
        Label18.Text = ""
        Label19.Text = ""
        Label20.Text = ""
        Label21.Text = ""
        Label22.Text = ""
        Label23.Text = ""
        Label24.Text = ""
        Label25.Text = ""
        Label26.Text = ""
        Label27.Text = ""
        Label28.Text = ""
        Label29.Text = ""
        Label30.Text = ""
        Label31.Text = ""
        Label32.Text = ""
        Label33.Text = ""
        Label34.Text = Global.Support.StringTable2.GetString(232)
        ' Trim strips leading and trailing spaces from the caption before it is shown.
        TextBox1.Text = Trim(CStr(Global.Support.ReportContext.ActiveDocument.HIS.ReceiptCaption))
    End Sub


End Class
