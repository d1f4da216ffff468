' Defines report controls as WithEvents fields and drives an unbound data fetch for an
' ActiveReports report. Each FetchData event advances the _pageNumber counter, which is kept on
' the instance between calls. The handler then compares that counter with
' Globals.clsProduct.intCompanyDetailRowCount to set EOF. The engine keeps requesting records
' until EOF tells it to stop, so that comparison limits how many records the report gets.
Partial Public Class arQuotationA4
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' These controls are declared WithEvents so that handlers in this class can attach to their
    ''' events with Handles clauses.
    ''' </summary>
    Private WithEvents CaptionLabel30 As DataDynamics.ActiveReports.Label
    Private WithEvents SpecialDiscountLabel As DataDynamics.ActiveReports.Label
    Private WithEvents NetDiscountBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents SeparatorLine41 As DataDynamics.ActiveReports.Line
    Private WithEvents TaxTypeLabel As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' CrossSectionLine is the ActiveReports line type that can span from one section to another,
    ''' rather than staying inside a single section.
    ''' </summary>
    Private WithEvents CrossSectionLineOne As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossSectionLineThree As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossSectionLineFour As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossSectionLineFive As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossSectionLineSix As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CaptionLabel35 As DataDynamics.ActiveReports.Label
    Private WithEvents CustomerTaxIdBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents BusinessTaxIdLabel As DataDynamics.ActiveReports.Label
    Private WithEvents SeparatorLine5 As DataDynamics.ActiveReports.Line
    Private WithEvents PageNumberReportInfo As DataDynamics.ActiveReports.ReportInfo
    Private WithEvents DeliveryDateBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents DeliveryDateLabel As DataDynamics.ActiveReports.Label
    Private WithEvents CaptionLabel2 As DataDynamics.ActiveReports.Label
    Private WithEvents CaptionLabel5 As DataDynamics.ActiveReports.Label
    Private WithEvents CaptionLabel45 As DataDynamics.ActiveReports.Label
    Private WithEvents CaptionLabel44 As DataDynamics.ActiveReports.Label
    Private WithEvents SeparatorLine36 As DataDynamics.ActiveReports.Line
    Private WithEvents SeparatorLine37 As DataDynamics.ActiveReports.Line
    Private WithEvents CaptionLabel21 As DataDynamics.ActiveReports.Label
    Private WithEvents SeparatorLine4 As DataDynamics.ActiveReports.Line
    Private WithEvents CaptionLabel33 As DataDynamics.ActiveReports.Label
    Private WithEvents CaptionLabel42 As DataDynamics.ActiveReports.Label
    Private WithEvents CaptionLabel43 As DataDynamics.ActiveReports.Label
    Private WithEvents SeparatorLine6 As DataDynamics.ActiveReports.Line
    Private WithEvents BidderNameLabel As DataDynamics.ActiveReports.Label
    Private WithEvents CaptionLabel20 As DataDynamics.ActiveReports.Label
    Private WithEvents SeparatorLine1 As DataDynamics.ActiveReports.Line
    Private WithEvents PrintDateLabel As DataDynamics.ActiveReports.Label
    Private WithEvents CaptionLabel36 As DataDynamics.ActiveReports.Label
    Private WithEvents SeparatorLine2 As DataDynamics.ActiveReports.Line
    Private WithEvents ContactPersonBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents CaptionLabel1 As DataDynamics.ActiveReports.Label
    Private WithEvents SubjectBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents BidderPicture As DataDynamics.ActiveReports.Picture
    Private WithEvents InvoiceIdBarcode As DataDynamics.ActiveReports.Barcode
    Private WithEvents CrossSectionLineTwo As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CaptionLabel18 As DataDynamics.ActiveReports.Label
    Private WithEvents ConditionBox As DataDynamics.ActiveReports.TextBox

    ''' <summary>
    ''' ActiveReports raises FetchData once per record in an unbound report, and the EOF value set
    ''' here decides whether another record follows. Both the counter step and the two EOF values
    ''' come from ResourceReader.ReadInt32 lookups, so this method's behaviour depends on those
    ''' stored values.
    ''' </summary>
    Private Sub HandleFetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        ' The step comes from a resource value converted with CInt, and _pageNumber keeps its
        ' value across FetchData calls on the same report instance.
        _pageNumber = _pageNumber + CInt(Support.ResourceReader.ReadInt32(168352))
        ' The test is strictly greater-than, so a counter equal to the row count still takes the
        ' Else branch. For example, with a row count of 3, the first branch runs on the first call
        ' where the counter exceeds 3.
        If _pageNumber > Globals.clsProduct.intCompanyDetailRowCount Then
            eArgs.EOF = CBool(Support.ResourceReader.ReadInt32(168356))
            Exit Sub
        Else
            ' This branch sets EOF from a different resource value than the other branch, while
            ' the counter has not yet passed the row count.
            eArgs.EOF = CBool(Support.ResourceReader.ReadInt32(168360))
        End If

    End Sub

End Class
