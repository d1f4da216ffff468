' Defines an ActiveReports report class: a list of designer-declared layout controls and two event
' handlers that keep counters in instance fields of the partial class. On each FetchData the first
' handler advances a row counter, compares it with a stored total and passes a flag derived from
' that comparison to a helper along with the fetch arguments. On each PageStart the second handler
' either resets or advances a page counter. Every step size, threshold and flag comes from
' integers read out of Support.ConstantTable at fixed offsets, so what the report does depends on
' those values.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Partial Public Class arReceiptA407
    Inherits DataDynamics.ActiveReports.ActiveReport


#Region "Report Designer generated code"

    ''' <summary>
    ''' The handlers in this file neither read nor write any of these controls; they work only on
    ''' counters.
    ''' </summary>
    Private WithEvents TitleLabel As DataDynamics.ActiveReports.Label
    Private WithEvents SubtitleLabel As DataDynamics.ActiveReports.Label
    Private WithEvents TopRule As DataDynamics.ActiveReports.Line
    Private WithEvents DateLabel As DataDynamics.ActiveReports.Label
    Private WithEvents NumberLabel As DataDynamics.ActiveReports.Label
    Private WithEvents NameBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents MiddleRule As DataDynamics.ActiveReports.Line
    Private WithEvents AmountLabel As DataDynamics.ActiveReports.Label
    Private WithEvents TotalLabel As DataDynamics.ActiveReports.Label
    Private WithEvents PaidCheck As DataDynamics.ActiveReports.CheckBox
    Private WithEvents CashCheck As DataDynamics.ActiveReports.CheckBox
    Private WithEvents CardCheck As DataDynamics.ActiveReports.CheckBox
    Private WithEvents CardLabel As DataDynamics.ActiveReports.Label
    Private WithEvents GridLineA As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents GridLineB As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents GridLineC As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents GridLineD As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents GridLineE As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents DescriptionBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents QuantityBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents FooterRule As DataDynamics.ActiveReports.Line
    Private WithEvents ItemLabel As DataDynamics.ActiveReports.Label
    Private WithEvents PriceBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents SummaryRule As DataDynamics.ActiveReports.Line
    Private WithEvents TaxLabel As DataDynamics.ActiveReports.Label
    Private WithEvents TaxRule As DataDynamics.ActiveReports.Line
    Private WithEvents ChangeLabel As DataDynamics.ActiveReports.Label
    Private WithEvents ChangeBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents SignatureRule As DataDynamics.ActiveReports.Line
    Private WithEvents BarcodeRule As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptBarcode As DataDynamics.ActiveReports.Barcode
    Private WithEvents PageInfo As DataDynamics.ActiveReports.ReportInfo
    Private WithEvents StoreLabel As DataDynamics.ActiveReports.Label
    Private WithEvents AddressLabel As DataDynamics.ActiveReports.Label
    Private WithEvents PhoneLabel As DataDynamics.ActiveReports.Label
    Private WithEvents TenderBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents HeaderRule As DataDynamics.ActiveReports.Line
    Private WithEvents VoidCheck As DataDynamics.ActiveReports.CheckBox
    Private WithEvents LowerRule As DataDynamics.ActiveReports.Line
    Private WithEvents LogoPicture As DataDynamics.ActiveReports.Picture
    Private WithEvents ClerkLabel As DataDynamics.ActiveReports.Label
    Private WithEvents ClerkBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents DateBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents FrameShape As DataDynamics.ActiveReports.Shape
    Private WithEvents ReceiptNoLabel As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptNoBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents ThanksLabel As DataDynamics.ActiveReports.Label
    Private WithEvents WebsiteLabel As DataDynamics.ActiveReports.Label
    Private WithEvents BottomRule As DataDynamics.ActiveReports.Line
    Private WithEvents FooterLabel As DataDynamics.ActiveReports.Label

#End Region

    ''' <summary>
    ''' ActiveReports raises FetchData when a report runs without a bound data source, once for each
    ''' row it asks for. This handler sets no field values; it only decides what flag goes to the
    ''' fetch arguments.
    ''' </summary>
    Private Sub OnDetailFetch(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        ' The step is read from the table on every call rather than cached, so each row advances
        ' the counter by that value.
        Me._currentPage = Me._currentPage + Support.ConstantTable.ReadInt32(208036)
        ' The comparison is strict, so a counter equal to the total still takes the second branch.
        ' For example, with a step of 1, a start of 0 and a total of 3, calls one to three go to
        ' the second branch and the fourth call goes to the first.
        If Me._currentPage > Me._totalPages Then
            ' The flag is true only when the table value at this offset is nonzero. The two
            ' branches read different offsets, so which branch ends fetching depends on the table
            ' contents.
            Support.FetchEofSetter.Invoke(eArgs, Support.ConstantTable.ReadInt32(208040) <> 0)
        Else
            Support.FetchEofSetter.Invoke(eArgs, Support.ConstantTable.ReadInt32(208044) <> 0)
        End If
    End Sub

    ''' <summary>
    ''' PageStart fires once at the start of each page, so the page counter changes exactly once per
    ''' page.
    ''' </summary>
    Private Sub AlternateRowShading(ByVal sender As Object, ByVal eArgs As System.EventArgs) Handles Me.PageStart
        ' The inner If turns the comparison into 1 or 0, and that result is then checked against a
        ' table value, so the branch depends on both.
        If If(Me._pageLimit < Support.ConstantTable.ReadInt32(208048), 1, 0) = Support.ConstantTable.ReadInt32(208052) Then
            ' Reset branch: the counter is overwritten, and its previous value is discarded.
            Me._pageLimit = Support.ConstantTable.ReadInt32(208056)
        Else
            ' Advance branch: the counter grows by a table-read step.
            Me._pageLimit = Me._pageLimit + Support.ConstantTable.ReadInt32(208060)
        End If
    End Sub


End Class
