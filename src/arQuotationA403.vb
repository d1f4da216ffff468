' Lays out a quotation as an ActiveReports report whose rows come from a counter rather than a
' bound data source. When the report starts, ConfigurePage sets the margins, orientation and paper
' kind, then blanks the text boxes. The engine then calls DetailFetchData once per detail row
' until it reports end of data. _quotationId is the state carried between those calls, so its
' value before the first fetch decides how many rows print.
Imports System.Drawing.Printing

Partial Public Class arQuotationA403
    Inherits DataDynamics.ActiveReports.ActiveReport


#Region "Report Sections"

    ''' <summary>
    ''' Each control is declared WithEvents, so this class can handle its events with Handles
    ''' clauses.
    ''' </summary>
    Private WithEvents HeaderTopLine As DataDynamics.ActiveReports.Line
    Private WithEvents TitleLabel As DataDynamics.ActiveReports.Label
    Private WithEvents TitleRuleLine As DataDynamics.ActiveReports.Line
    Private WithEvents DateLabel As DataDynamics.ActiveReports.Label
    Private WithEvents NumberLabel As DataDynamics.ActiveReports.Label
    Private WithEvents CustomerLabel As DataDynamics.ActiveReports.Label
    Private WithEvents CustomerRuleLine As DataDynamics.ActiveReports.Line
    Private WithEvents AddressLabel As DataDynamics.ActiveReports.Label
    Private WithEvents PhoneLabel As DataDynamics.ActiveReports.Label
    Private WithEvents DetailTopLine As DataDynamics.ActiveReports.Line
    Private WithEvents ItemHeaderLabel As DataDynamics.ActiveReports.Label
    Private WithEvents QuantityHeaderLabel As DataDynamics.ActiveReports.Label
    Private WithEvents DetailBottomLine As DataDynamics.ActiveReports.Line
    Private WithEvents ItemCodeBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents DescriptionLabel As DataDynamics.ActiveReports.Label
    Private WithEvents UnitPriceBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents LogoPicture As DataDynamics.ActiveReports.Picture
    Private WithEvents ReferenceBarcode As DataDynamics.ActiveReports.Barcode
    ''' <summary>
    ''' The cross-section box and the three cross-section lines below span several report sections,
    ''' framing the summary area.
    ''' </summary>
    Private WithEvents SummaryCrossBox As DataDynamics.ActiveReports.CrossSectionBox
    Private WithEvents TotalLabel2 As DataDynamics.ActiveReports.Label
    Private WithEvents TaxLabel2 As DataDynamics.ActiveReports.Label
    Private WithEvents SubtotalBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents DiscountBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents GrandTotalLabel2 As DataDynamics.ActiveReports.Label
    Private WithEvents NetTotalLabel2 As DataDynamics.ActiveReports.Label
    Private WithEvents TotalRuleLine As DataDynamics.ActiveReports.Line
    Private WithEvents CurrencyLabel As DataDynamics.ActiveReports.Label
    Private WithEvents ValidityLabel2 As DataDynamics.ActiveReports.Label
    Private WithEvents NotesBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents FooterRuleLine As DataDynamics.ActiveReports.Line
    Private WithEvents ContactBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents WebsiteBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents EmailBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents FooterLabel As DataDynamics.ActiveReports.Label
    Private WithEvents PaymentBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents SummaryLeftCrossLine As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents SummaryRightCrossLine As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents SummaryMidCrossLine As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents PageLabel2 As DataDynamics.ActiveReports.Label
    Private WithEvents CopyrightLabel As DataDynamics.ActiveReports.Label
    Private WithEvents SignatureBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents SignatureLine As DataDynamics.ActiveReports.Line

#End Region

#Region "Report Events"

    ''' <summary>
    ''' The engine raises FetchData repeatedly, and each call that leaves EOF False adds one more
    ''' detail row.
    ''' </summary>
    Private Sub DetailFetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData

        ' The counter is stepped before the test, so even the first fetch is compared against the
        ' advanced value.
        _quotationId = _quotationId + Add_Five

        ' For example, with a counter starting at 0, a step of 2 and a limit of 6, fetches see 2,
        ' 4 and 6 and print three rows. The fourth fetch sees 8 and ends the report. A counter
        ' already past the limit gives no detail rows at all.
        If _quotationId > v_iDefRowsFooterInvoice Then

            eArgs.EOF = True

        Else

            eArgs.EOF = False

        End If

    End Sub

    ''' <summary>
    ''' ReportStart runs before any FetchData call, so page setup and blanked fields are in place
    ''' before the first row is laid out.
    ''' </summary>
    Private Sub ConfigurePage(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart


        With Me.PageSettings

            ' The stored margins are in twips and pass through Twips_To_MM before they reach
            ' PageSettings.
            .Margins.Left = Twips_To_MM(tPlSeting_Landscape.Hleft)
            .Margins.Right = Twips_To_MM(tPlSeting_Landscape.Hright)
            .Margins.Top = Twips_To_MM(tPlSeting_Landscape.Vtop)
            .Margins.Bottom = Twips_To_MM(tPlSeting_Landscape.Vbottom)

            .Orientation = Portrate
            ' Only 0 (custom size) and 1 (A4) are handled. Any other setting value leaves
            ' PaperKind unchanged.
            Select Case My.Settings.dPlTyp_Landscape

                Case 0

                    .PaperKind = PaperKind.Custom

                Case 1

                    .PaperKind = PaperKind.A4

            End Select

        End With


        ' Every listed text box starts empty, so no text from design time appears unless something
        ' fills the box later.
        EmailBox.Text = ""
        WebsiteBox.Text = ""
        ContactBox.Text = ""
        NotesBox.Text = ""
        DiscountBox.Text = ""
        SubtotalBox.Text = ""
        FieldBox01.Text = ""
        FieldBox02.Text = ""
        FieldBox03.Text = ""
        FieldBox04.Text = ""
        ItemCodeBox.Text = ""
        FieldBox05.Text = ""
        FieldBox06.Text = ""
        FieldBox07.Text = ""
        FieldBox08.Text = ""
        FieldBox09.Text = ""
        FieldBox10.Text = ""
        FieldBox11.Text = ""
        FieldBox12.Text = ""
        FieldBox13.Text = ""
        FieldBox14.Text = ""
        UnitPriceBox.Text = ""
        PaymentBox.Text = ""
        FieldBox15.Text = ""
        FieldBox16.Text = ""
        FieldBox17.Text = ""
        FieldBox18.Text = ""
        FieldBox19.Text = ""
        FieldBox20.Text = ""
        FieldBox21.Text = ""


    End Sub


#End Region

End Class
