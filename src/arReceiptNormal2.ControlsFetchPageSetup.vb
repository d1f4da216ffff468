' Prepares and drives a receipt report: on report start it sets the page margins and the paper
' size from the global setup, blanks the total and detail text boxes, and fills the invoice header
' from that setup. During the run, each data fetch advances a page counter until it passes the
' configured detail-line count, which ends the data. A page counter shared by every instance of
' the class cycles through 1 to 4 as pages start.
Partial Public Class arReceiptNormal2
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents LblHeaderInvoice As DataDynamics.ActiveReports.Label
    Private WithEvents PicPayee As DataDynamics.ActiveReports.Picture
    Private WithEvents CrossSectionBox1 As DataDynamics.ActiveReports.CrossSectionBox
    Private WithEvents Line3 As DataDynamics.ActiveReports.Line
    Private WithEvents CrossSectionLine1 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossSectionLine2 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossSectionLine3 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossSectionLine4 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossSectionLine5 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossSectionLine6 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents TxtTaxIncome As DataDynamics.ActiveReports.TextBox
    Private WithEvents TxtNetDiscount As DataDynamics.ActiveReports.TextBox
    Private WithEvents TxtNetTotal As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label29 As DataDynamics.ActiveReports.Label
    Private WithEvents LblTaxType As DataDynamics.ActiveReports.Label
    Private WithEvents Label49 As DataDynamics.ActiveReports.Label
    Private WithEvents TxtGrandTotal As DataDynamics.ActiveReports.TextBox
    Private WithEvents TxtSumDiscount As DataDynamics.ActiveReports.TextBox
    Private WithEvents TxtSpecialDiscount As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line1 As DataDynamics.ActiveReports.Line

    Private Shared _instanceCount As Integer

    ''' <summary>
    ''' Each call advances _currentPage and stops the data once it passes rsDetailLines. For
    ''' example, with rsDetailLines equal to 3 and the counter starting at 0, calls one to three set
    ''' EOF False and the fourth sets it True, giving three detail passes. CInt throws if the setup
    ''' value is not numeric.
    ''' </summary>
    Private Sub OnFetchData(ByVal sender As Object, ByVal e As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        _currentPage = _currentPage + 1
        If _currentPage > CInt(gARSetup.rsDetailLines) Then
            e.EOF = True
        Else
            e.EOF = False
        End If
    End Sub

    ''' <summary>
    ''' The counter is Shared, so all report instances advance the same value. Starting from 0,
    ''' successive pages give 1, 2, 3, 4, then wrap back to 1.
    ''' </summary>
    Private Sub OnPageStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.PageStart
        If _instanceCount < 4 Then
            _instanceCount = _instanceCount + 1
        Else
            _instanceCount = 1
        End If
    End Sub

    ''' <summary>
    ''' Top, left and right margins all take CmToInch(0.5F), and the bottom margin is zero.
    ''' </summary>
    Private Sub OnReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Dim ps As DataDynamics.ActiveReports.PageSettings
        ps = Me.PageSettings
        ps.Margins.Top = CmToInch(0.5F)
        ps.Margins.Bottom = 0.0F
        ps.Margins.Left = CmToInch(0.5F)
        ps.Margins.Right = CmToInch(0.5F)
        ps.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Default
        ' Codes 0 and 1 choose A5 and A6. Code 2 sets a custom 21 by 14 sheet through CmToInch.
        ' Code 3 forces portrait A4 with explicit dimensions. Any other code keeps the default
        ' orientation and the existing paper kind.
        Select Case CInt(GlobalVariablesModule.gARSetup.rsTypePaper)
            Case 0
                ps.PaperKind = System.Drawing.Printing.PaperKind.A5
            Case 1
                ps.PaperKind = System.Drawing.Printing.PaperKind.A6
            Case 2
                ps.PaperKind = System.Drawing.Printing.PaperKind.Custom
                ps.PaperWidth = CmToInch(21.0F)
                ps.PaperHeight = CmToInch(14.0F)
            Case 3
                ps.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
                Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
                ps.PaperWidth = CmToInch(21.0F)
                ps.PaperHeight = CmToInch(29.7F)
        End Select
        ps = Nothing
        ' These boxes are cleared at report start so that no design-time text is printed where a
        ' value is not set later.
        Me.TxtNetTotal.Text = ""
        Me.TxtDetail01.Text = ""
        Me.TxtDetail02.Text = ""
        Me.TxtDetail03.Text = ""
        Me.TxtDetail04.Text = ""
        Me.TxtDetail05.Text = ""
        Me.TxtDetail06.Text = ""
        Me.TxtDetail07.Text = ""
        Me.TxtDetail08.Text = ""
        Me.TxtDetail09.Text = ""
        Me.TxtDetail10.Text = ""
        Me.TxtDetail11.Text = ""
        Me.TxtDetail12.Text = ""
        Me.TxtDetail13.Text = ""
        Me.TxtDetail14.Text = ""
        Me.TxtDetail15.Text = ""
        Me.TxtDetail16.Text = ""
        Me.TxtDetail17.Text = ""
        Me.TxtDetail18.Text = ""
        Me.TxtDetail19.Text = ""
        Me.LblHeaderInvoice.Text = Trim(CStr(GlobalVariablesModule.gARSetup.rsHeaderInvoice))
    End Sub
End Class
