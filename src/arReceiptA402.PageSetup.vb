' When the report starts, this handler sets the page margins and orientation from values read at
' fixed resource offsets. It then chooses the paper settings by the active module's report type
' name, blanks thirty-three labels, and fills the file-number caption and the value text.
' Everything here happens in the ReportStart event, so these settings are in place before the
' report's sections are processed.
Partial Public Class arReceiptA402
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private Sub OnReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Dim ps As DataDynamics.ActiveReports.PageSettings = Me.PageSettings

        With ps
            ' The four margin values come from offsets spaced four apart (189348 through 189360),
            ' and each passes through InstanceHolder108.Convert before it is assigned.
            .Margins.Top = Support.InstanceHolder108.Convert(Support.ResourceReader.ReadSingle(189348))
            .Margins.Bottom = Support.InstanceHolder108.Convert(Support.ResourceReader.ReadSingle(189352))
            .Margins.Left = Support.InstanceHolder108.Convert(Support.ResourceReader.ReadSingle(189356))
            .Margins.Right = Support.InstanceHolder108.Convert(Support.ResourceReader.ReadSingle(189360))
            .Orientation = CType(Support.ResourceReader.ReadInt32(189364), DataDynamics.ActiveReports.Document.PageOrientation)
        End With

        ' A name matching none of the three cases leaves the paper kind, height and width
        ' unchanged from the designer settings.
        Select Case Support.ReportContext.ActiveDocument.CurrentModule.ReportTypeName
            Case "A4"
                ps.PaperKind = CType(Support.ResourceReader.ReadInt32(189368), System.Drawing.Printing.PaperKind)
            Case "A5"
                ps.PaperKind = CType(Support.ResourceReader.ReadInt32(189372), System.Drawing.Printing.PaperKind)
            Case "Half1_|_4"
                ps.PaperKind = CType(Support.ResourceReader.ReadInt32(189376), System.Drawing.Printing.PaperKind)
                ' Only this report type also sets an explicit height and width, applied after the
                ' paper kind.
                ps.PaperHeight = Support.InstanceHolder108.Convert(Support.ResourceReader.ReadSingle(189380))
                ps.PaperWidth = Support.InstanceHolder108.Convert(Support.ResourceReader.ReadSingle(189384))
        End Select

        ' Label1 through Label33 are reset to empty text on every report start.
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
        lblFileNumber.Text = Support.StringTable2.GetString(232)
        ' Holder045.Invoke runs first, and SpaceTrimmer.Invoke then trims its result.
        txtValue.Text = Support.SpaceTrimmer.Invoke(Support.Holder045.Invoke(Support.ReportContext.ActiveDocument.CurrentModule.ValueText))
    End Sub

End Class
