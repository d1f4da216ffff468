' Drives a receipt report's data feed and page setup. FetchData counts one fetch per record in RS
' and ends data once the count passes RS.RecordCount. ToggleAlternation cycles a flag through 1
' and 2. ConfigurePageSettings reads margins in millimetres from print settings, lets the paper
' type override them, and sets the header label text. The handlers share the _currentPage and
' _alternationFlag fields.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Partial Public Class arReceiptNormal
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents Label12 As DataDynamics.ActiveReports.Label
    Private WithEvents Line12 As DataDynamics.ActiveReports.Line
    Private WithEvents TxtReferenceDoc As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line3 As DataDynamics.ActiveReports.Line
    Private WithEvents Shape12 As DataDynamics.ActiveReports.Shape
    Private WithEvents LblHeaderInvoice As DataDynamics.ActiveReports.Label
    Private WithEvents PicPayee As DataDynamics.ActiveReports.Picture

    ''' <summary>
    ''' Both branches set EOF the same way, so with RecordCount 3 the first three calls leave EOF
    ''' False and the fourth sets it True.
    ''' </summary>
    Private Sub FetchData(ByVal sender As Object, ByVal e As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs)
        _currentPage = _currentPage + 1
        If _currentPage > RS.RecordCount Then
            e.EOF = CBool(_currentPage > RS.RecordCount)
        Else
            e.EOF = CBool(_currentPage > RS.RecordCount)
        End If
    End Sub

    ''' <summary>
    ''' A flag of 1 moves to 2, and a flag of 2 or more resets to 1; starting from 0 it runs 1, 2,
    ''' 1, 2.
    ''' </summary>
    Private Sub ToggleAlternation(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not (_alternationFlag < 2) Then
            _alternationFlag = 1
        Else
            _alternationFlag = _alternationFlag + 1
        End If
    End Sub

    Private Sub ConfigurePageSettings(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim rpt As PageSettings = Me.PageSettings

        ' Each stored millimetre value, or its default such as 15 for the left margin, is
        ' converted by CDbl and scaled by One_MilliMeter; a non-numeric stored value makes CDbl
        ' throw.
        rpt.Margins.Left = CSng(CDbl(ProtectIni(Protection.Read, CommonModule.g_strPrint + "MarginLeftMM", "15")) * One_MilliMeter)
        rpt.Margins.Right = CSng(CDbl(ProtectIni(Protection.Read, CommonModule.g_strPrint + "MarginRightMM", "2")) * One_MilliMeter)
        rpt.Margins.Top = CSng(CDbl(ProtectIni(Protection.Read, CommonModule.g_strPrint + "MarginTopMM", "2")) * One_MilliMeter)
        rpt.Margins.Bottom = CSng(CDbl(ProtectIni(Protection.Read, CommonModule.g_strPrint + "MarginBottomMM", "30")) * One_MilliMeter)

        ' Plain keeps every margin from settings, Pre_Printed replaces left and right, Manual also
        ' replaces bottom, and any other value leaves the paper unchanged.
        Select Case GlobalMoHeader.OutputPaperType

            Case MIS_Core.MHeader.PrintingPaper.Plain  'plain same as letter
                rpt.PaperKind = Drawing.Printing.PaperKind.Custom
                rpt.PaperHeight = TU.TwipsPerInch * 11.69
                rpt.PaperWidth = TU.TwipsPerInch * 8.27
            Case MIS_Core.MHeader.PrintingPaper.Pre_Printed  ' PrePrinted
                rpt.Orientation = PageOrientation.Portrait
                rpt.PaperKind = Drawing.Printing.PaperKind.Custom
                rpt.PaperHeight = CSng((TU.TwipsPerInch * 8.5))
                rpt.PaperWidth = CSng(TU.TwipsPerInch * 5.5)
                rpt.Margins.Left = TU.TwipsPerInch * 0.21
                rpt.Margins.Right = TU.TwipsPerInch * 0.57
            Case MIS_Core.MHeader.PrintingPaper.Manual ' Manual
                rpt.Orientation = PageOrientation.Portrait
                rpt.PaperKind = Drawing.Printing.PaperKind.Legal
                rpt.Margins.Bottom = TU.TwipsPerInch * 0.49
                rpt.Margins.Left = TU.TwipsPerInch * 0.21
                rpt.Margins.Right = TU.TwipsPerInch * 0.57
        End Select



        rpt = Nothing

        ' When "Header Label" is not stored, the transaction code is used as the heading.
        Me.LblHeaderInvoice.Text = ProtectIni(Protection.Read, CommonModule.INI.gs_LP_PRINTING_HEADER + CON_TRN_CATEGORY, "Header Label", GlobalMoHeader.strTRANCode)


    End Sub
End Class
