' Lays out the quotation report's controls and the two event handlers that prepare and drive it.
' OnReportStart runs before any rows are read. It sets the page margins, orientation and paper
' kind, then passes an empty string to ProtectedSelfHolder040 for each text box. OnFetchData then
' runs once for each row. It raises the _quotationNo counter and uses it to decide whether the
' data source is done. That counter lives in the report instance, so it carries from one fetch to
' the next.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports Support
Partial Public Class arQuotationA402
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' These are the layout controls of the report. They are declared WithEvents, so a Handles
    ''' clause in any part of this partial class can bind to their events.
    ''' </summary>
    Private WithEvents FooterTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents HeaderLabelA As DataDynamics.ActiveReports.Label
    Private WithEvents HeaderLabelB As DataDynamics.ActiveReports.Label
    Private WithEvents HeaderLabelC As DataDynamics.ActiveReports.Label
    Private WithEvents HeaderLabelD As DataDynamics.ActiveReports.Label
    Private WithEvents HeaderLabelE As DataDynamics.ActiveReports.Label
    Private WithEvents HeaderLine As DataDynamics.ActiveReports.Line
    Private WithEvents HeaderRuleLine As DataDynamics.ActiveReports.Line
    Private WithEvents DetailLabelA As DataDynamics.ActiveReports.Label
    Private WithEvents DetailLine As DataDynamics.ActiveReports.Line
    Private WithEvents DetailLabelB As DataDynamics.ActiveReports.Label
    Private WithEvents DetailLabelC As DataDynamics.ActiveReports.Label
    Private WithEvents DetailLabelD As DataDynamics.ActiveReports.Label
    Private WithEvents DetailRuleLine As DataDynamics.ActiveReports.Line
    Private WithEvents TotalLabelA As DataDynamics.ActiveReports.Label
    Private WithEvents TotalLabelB As DataDynamics.ActiveReports.Label
    Private WithEvents TotalLine As DataDynamics.ActiveReports.Line
    Private WithEvents TotalLabelC As DataDynamics.ActiveReports.Label
    Private WithEvents TotalLabelD As DataDynamics.ActiveReports.Label
    Private WithEvents FooterLine As DataDynamics.ActiveReports.Line
    Private WithEvents ItemTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents ItemLabel As DataDynamics.ActiveReports.Label
    Private WithEvents ClientTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents LogoPicture As DataDynamics.ActiveReports.Picture
    Private WithEvents BarcodeImage As DataDynamics.ActiveReports.Barcode
    Private WithEvents CrossSectionRule As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents AddressLabel As DataDynamics.ActiveReports.Label
    Private WithEvents PhoneLabel As DataDynamics.ActiveReports.Label
    Private WithEvents QuantityTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents PriceTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents AmountLabel As DataDynamics.ActiveReports.Label
    Private WithEvents TaxLabel As DataDynamics.ActiveReports.Label
    Private WithEvents SubtotalLine As DataDynamics.ActiveReports.Line
    Private WithEvents SubtotalLabel As DataDynamics.ActiveReports.Label
    Private WithEvents GrandTotalLabel As DataDynamics.ActiveReports.Label
    Private WithEvents GrandTotalBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents SummaryLine As DataDynamics.ActiveReports.Line
    Private WithEvents NotesBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents DescriptionBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents UnitPriceBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents ValidityLabel As DataDynamics.ActiveReports.Label
    Private WithEvents ValidityBox As DataDynamics.ActiveReports.TextBox

#Region "Events"
    ''' <summary>
    ''' Runs once per data row. It advances the row counter and decides the fetch's EOF flag from
    ''' the configured line limit.
    ''' </summary>
    Private Sub OnFetchData(ByVal sender As Object, ByVal e As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        ' The counter rises by a value read from ConstantTable, not by a literal. Because
        ' _quotationNo is a field, each call builds on the total left by the call before.
        _quotationNo += ConstantTable.GetValue(174812)
        ' The test is strictly greater-than, and the limit comes from RowCountReader on each call.
        ' If the limit were 10 and the counter rose by one each time, calls 1 through 10 would
        ' take the Else branch. Call 11 would be the first to take this branch.
        If _quotationNo > RowCountReader.GetLimit(ReportContext.ActiveDocument.Params.intPrintingA4_32LinesVersion) Then
            ' The flag is a Boolean made by comparing a table value with zero. Both branches
            ' assign it, so every fetch replaces the previous value instead of keeping it.
            FetchEofSetter.Invoke(e, ConstantTable.GetValue(174816) <> 0)
        Else
            FetchEofSetter.Invoke(e, ConstantTable.GetValue(174820) <> 0)
        End If
    End Sub

    ''' <summary>
    ''' ReportStart fires before the first FetchData, so these page settings and text-box values are
    ''' in place before any row is handled.
    ''' </summary>
    Private Sub OnReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ReportStart
        ' The page settings object is fetched once. Each margin setter below asks
        ' PageMarginsReader again for that object's margins, and then writes to it.
        Dim c As DataDynamics.ActiveReports.PageSettings = PageSettingsGetter.Invoke(Me)
        ' Each margin is read from ConstantTable as a Single. It then goes through
        ' InstanceHolder108.ConvertUnit before it is assigned, so the stored value is the
        ' converted one and not the raw table entry.
        LeftMarginSetter.Invoke(PageMarginsReader.Invoke(c), InstanceHolder108.ConvertUnit(ConstantTable.ReadSingle(174824)))
        RightMarginSetter.Invoke(PageMarginsReader.Invoke(c), InstanceHolder108.ConvertUnit(ConstantTable.ReadSingle(174828)))
        TopMarginSetter.Invoke(PageMarginsReader.Invoke(c), InstanceHolder108.ConvertUnit(ConstantTable.ReadSingle(174832)))
        BottomMarginSetter.Invoke(PageMarginsReader.Invoke(c), InstanceHolder108.ConvertUnit(ConstantTable.ReadSingle(174836)))
        ' The integer from the table is cast straight to the PageOrientation enum. A value outside
        ' that enum would still be passed through to the setter.
        Support.PageOrientationSetter.Invoke(c, CType(ConstantTable.GetValue(174840), DataDynamics.ActiveReports.Document.PageOrientation))
        ' The paper kind depends on what ReceiptHolder returns for the tax-code parameter. For a
        ' result of 0 or 1, one of two table-defined paper kinds is used. Any other result leaves
        ' the paper kind as it was.
        Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.Params.CodeTypeTaxSQL)
            Case 0
                PaperKindSetter.Invoke(c, CType(ConstantTable.GetValue(174844), System.Drawing.Printing.PaperKind))
            Case 1
                PaperKindSetter.Invoke(c, CType(ConstantTable.GetValue(174848), System.Drawing.Printing.PaperKind))
        End Select
        c = PageSettingsHolder.PageSettings
        ' Each text box below is given an empty string through ProtectedSelfHolder040, one box per
        ' call. The same call is repeated across the named boxes and the numbered FieldBox
        ' controls.
        ProtectedSelfHolder040.Invoke(NotesBox, "")
        ProtectedSelfHolder040.Invoke(DescriptionBox, "")
        ProtectedSelfHolder040.Invoke(UnitPriceBox, "")
        ProtectedSelfHolder040.Invoke(GrandTotalBox, "")
        ProtectedSelfHolder040.Invoke(PriceTextBox, "")
        ProtectedSelfHolder040.Invoke(QuantityTextBox, "")
        ProtectedSelfHolder040.Invoke(FieldBox1, "")
        ProtectedSelfHolder040.Invoke(FieldBox2, "")
        ProtectedSelfHolder040.Invoke(FieldBox3, "")
        ProtectedSelfHolder040.Invoke(FieldBox4, "")
        ProtectedSelfHolder040.Invoke(ItemTextBox, "")
        ProtectedSelfHolder040.Invoke(FieldBox5, "")
        ProtectedSelfHolder040.Invoke(FieldBox6, "")
        ProtectedSelfHolder040.Invoke(FieldBox7, "")
        ProtectedSelfHolder040.Invoke(FieldBox8, "")
        ProtectedSelfHolder040.Invoke(FieldBox9, "")
        ProtectedSelfHolder040.Invoke(FieldBox10, "")
        ProtectedSelfHolder040.Invoke(FieldBox11, "")
        ProtectedSelfHolder040.Invoke(FieldBox12, "")
        ProtectedSelfHolder040.Invoke(FieldBox13, "")
        ProtectedSelfHolder040.Invoke(FooterTextBox, "")
        ProtectedSelfHolder040.Invoke(ClientTextBox, "")
        ProtectedSelfHolder040.Invoke(ValidityBox, "")
        ProtectedSelfHolder040.Invoke(FieldBox14, "")
        ProtectedSelfHolder040.Invoke(FieldBox15, "")
        ProtectedSelfHolder040.Invoke(FieldBox16, "")
        ProtectedSelfHolder040.Invoke(FieldBox17, "")
        ProtectedSelfHolder040.Invoke(FieldBox18, "")
        ProtectedSelfHolder040.Invoke(FieldBox19, "")
        ProtectedSelfHolder040.Invoke(FieldBox20, "")
        ProtectedSelfHolder040.Invoke(FieldBox21, "")
    End Sub
#End Region

End Class
