' Builds a paged receipt report from the active document's print info. The FetchData handler
' yields one record per entry in the print info items and then ends the data. Two ReportStart
' handlers advance a copy counter and set margins, orientation and paper size. The second one also
' blanks the text fields and writes the header title.
Imports DataDynamics.ActiveReports.Document
Imports System.Drawing.Printing
Imports Support

Partial Public Class arReceiptNormal1
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents Line1 As DataDynamics.ActiveReports.Line
    Private WithEvents TxtReferenceDoc As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line3 As DataDynamics.ActiveReports.Line
    Private WithEvents Shape1 As DataDynamics.ActiveReports.Shape
    Private WithEvents LblHeaderInvoice As DataDynamics.ActiveReports.Label
    Private WithEvents PicPayee As DataDynamics.ActiveReports.Picture

    ''' <summary>
    ''' _fetchCount rises once per call, so with 3 items calls 1 to 3 report EOF False and the 4th
    ''' reports True, giving exactly three records; with no items the first call ends the data.
    ''' </summary>
    Private Sub OnFetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        _fetchCount += 1
        If _fetchCount > ReportContext.ActiveDocument.PrintInfo.Items.Count Then
            eArgs.EOF = True
        Else
            eArgs.EOF = False
        End If

    End Sub

    ''' <summary>
    ''' Cycles _instanceCounter through 1 to GridNoOfPrints; with 2 it goes 1, 2, 1, 2, and a limit
    ''' of zero or less always yields 1.
    ''' </summary>
    Private Sub UpdatePageNumber(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        If _instanceCounter >= GridNoOfPrints Then
            _instanceCounter = 1
        Else
            _instanceCounter = _instanceCounter + 1
        End If
    End Sub

    Private Sub ApplyPageSettings(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Dim g As DataDynamics.ActiveReports.PageSettings = Me.PageSettings
        ' All four margins share one design value, converted through CmToInch.
        g.Margins.Top = CmToInch(DesignMargin)
        g.Margins.Bottom = CmToInch(DesignMargin)
        g.Margins.Left = CmToInch(DesignMargin)
        g.Margins.Right = CmToInch(DesignMargin)

        g.Orientation = PageOrientation.Portrait

        ' Sizes 0 and 1 set only a custom kind and leave width and height as they were; 3 keeps
        ' the A4 width and length values but turns the page landscape; any other value keeps
        ' portrait and the prior paper kind.
        Select Case CInt(ReportContext.ActiveDocument.PrintInfo.ReportPrintSize)
            Case 0
                g.PaperKind = PaperKind.Custom
            Case 1
                g.PaperKind = PaperKind.Custom
            Case 2
                g.PaperKind = PaperKind.A4
                g.PaperWidth = CmToInch(A4DesignWidth)
                g.PaperHeight = CmToInch(A4ReportLength)
            Case 3
                g.Orientation = PageOrientation.Landscape
                Me.PageSettings.PaperKind = PaperKind.A4
                g.PaperWidth = CmToInch(A4DesignWidth)
                g.PaperHeight = CmToInch(A4ReportLength)
        End Select

        ' Every listed field starts each run empty, and the header shows the trimmed, upper-cased
        ' title.
        TxtField1.Text = ""
        TxtField2.Text = ""
        TxtReferenceDoc.Text = ""
        TxtField4.Text = ""
        TxtField5.Text = ""
        TxtField6.Text = ""
        TxtField7.Text = ""
        TxtField8.Text = ""
        TxtField9.Text = ""
        TxtField10.Text = ""
        TxtField11.Text = ""
        TxtField12.Text = ""
        TxtField13.Text = ""
        TxtField14.Text = ""
        TxtField15.Text = ""
        TxtField16.Text = ""
        TxtField17.Text = ""
        TxtField18.Text = ""
        TxtField19.Text = ""
        TxtField20.Text = ""
        LblHeaderInvoice.Text = UCase(Trim(ReportContext.ActiveDocument.PrintInfo.HeaderTitle))
    End Sub

End Class
