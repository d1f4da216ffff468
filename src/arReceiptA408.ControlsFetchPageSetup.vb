' Builds the page setup and some per-run behaviour for a receipt report by handling three report
' events. ReportStart sets margins, orientation and paper size on the report's page settings, then
' sets a value on a fixed list of field boxes and fills the footer note from the active document's
' company info. FetchData advances _pageIndex on every call and sets the EOF flag once it passes
' _sessionId, so those two fields decide how many detail rows are produced. PageStart either
' resets or advances _lookupKey, so that field carries state from one page to the next.
Imports VB = Microsoft.VisualBasic
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Partial Public Class arReceiptA408
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Fields are declared WithEvents so handlers can bind through Handles clauses; of them, the
    ''' ReportStart handler below touches CustomerNameBox, ItemQuantityBox, ItemTotalBox and
    ''' FooterNoteLabel.
    ''' </summary>
    Private WithEvents TopSectionLine As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents BottomSectionLine As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents HeaderSectionLine As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents FooterSectionLine As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents DetailSectionLine As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents TitleLabel As DataDynamics.ActiveReports.Label
    Private WithEvents AmountTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents DateLabel As DataDynamics.ActiveReports.Label
    Private WithEvents DividerLine As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptBarcode As DataDynamics.ActiveReports.Barcode
    Private WithEvents ReportInfoBox As DataDynamics.ActiveReports.ReportInfo
    Private WithEvents CompanyLabel As DataDynamics.ActiveReports.Label
    Private WithEvents AddressLabel As DataDynamics.ActiveReports.Label
    Private WithEvents PhoneLabel As DataDynamics.ActiveReports.Label
    Private WithEvents TaxIdLabel As DataDynamics.ActiveReports.Label
    Private WithEvents CustomerNameBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents LeftRuleLine As DataDynamics.ActiveReports.Line
    Private WithEvents RightRuleLine As DataDynamics.ActiveReports.Line
    Private WithEvents LogoPicture As DataDynamics.ActiveReports.Picture
    Private WithEvents ReceiptNoLabel As DataDynamics.ActiveReports.Label
    Private WithEvents ItemTotalBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents ItemQuantityBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents FrameShape As DataDynamics.ActiveReports.Shape
    Private WithEvents ItemHeaderLabel As DataDynamics.ActiveReports.Label
    Private WithEvents ChangeLabel As DataDynamics.ActiveReports.Label
    Private WithEvents FooterNoteLabel As DataDynamics.ActiveReports.Label
    Private WithEvents HighlightShape As DataDynamics.ActiveReports.Shape
    Private WithEvents CashierLabel As DataDynamics.ActiveReports.Label
    Private WithEvents TenderLabel As DataDynamics.ActiveReports.Label
    Private WithEvents TaxLabel As DataDynamics.ActiveReports.Label
    Private WithEvents SubtotalLabel As DataDynamics.ActiveReports.Label
    Private WithEvents TotalRuleLine As DataDynamics.ActiveReports.Line
    Private WithEvents GrandTotalLabel As DataDynamics.ActiveReports.Label
    Private WithEvents DiscountLabel As DataDynamics.ActiveReports.Label
    Private WithEvents BottomRuleLine As DataDynamics.ActiveReports.Line

#Region "Events"
    ''' <summary>
    ''' Runs once per detail fetch; with a step of 1, _pageIndex starting at 0 and _sessionId of 3,
    ''' calls one to three take the Else branch and the fourth is the first to take the If branch.
    ''' </summary>
    Private Sub OnDetailFetch(ByVal sender As Object, ByVal e As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        ' The step is added before the comparison, so even the first call compares an already
        ' advanced value.
        _pageIndex += Support.ResourceReader.ReadInt32(211284)
        ' The test is strictly greater-than, so a value equal to _sessionId still goes to the Else
        ' branch.
        If _pageIndex > _sessionId Then
            ' EOF is set from a stored integer through CBool, which gives False for zero and True
            ' for any other value.
            Support.FetchEofSetter.Invoke(e, CBool(Support.ResourceReader.ReadInt32(211288)))
        Else
            Support.FetchEofSetter.Invoke(e, CBool(Support.ResourceReader.ReadInt32(211292)))
        End If
    End Sub

    ''' <summary>
    ''' Runs at the start of each page and either resets _lookupKey to a stored value or adds a
    ''' stored step to it.
    ''' </summary>
    Private Sub UpdatePageCounter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.PageStart
        ' The comparison is first turned into 1 or 0 and then matched against a stored integer;
        ' the Else part on the continued line belongs to this same single-line If.
        If If(_lookupKey < Support.ResourceReader.ReadInt32(211296), 1, 0) = Support.ResourceReader.ReadInt32(211300) Then _lookupKey = Support.ResourceReader.ReadInt32(211304) Else _
        _lookupKey += Support.ResourceReader.ReadInt32(211308)
    End Sub

    ''' <summary>
    ''' Handles ReportStart, so the page settings and field values are in place before any FetchData
    ''' call.
    ''' </summary>
    Private Sub ApplyPageSetup(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Dim pstSetting As DataDynamics.ActiveReports.PageSettings = Support.PageSettingsGetter.Invoke(Me)
        ' These four calls set the page margins on the same margins object taken from pstSetting;
        ' each value passes through ConvertUnit first.
        Support.LeftMarginSetter.Invoke(Support.PageMarginsReader.Invoke(pstSetting), Support.InstanceHolder108.ConvertUnit(Support.ResourceReader.ReadSingle(211312)))
        Support.RightMarginSetter.Invoke(Support.PageMarginsReader.Invoke(pstSetting), Support.InstanceHolder108.ConvertUnit(Support.ResourceReader.ReadSingle(211316)))
        Support.TopMarginSetter.Invoke(Support.PageMarginsReader.Invoke(pstSetting), Support.InstanceHolder108.ConvertUnit(Support.ResourceReader.ReadSingle(211320)))
        Support.BottomMarginSetter.Invoke(Support.PageMarginsReader.Invoke(pstSetting), Support.InstanceHolder108.ConvertUnit(Support.ResourceReader.ReadSingle(211324)))
        ' The orientation comes from a stored integer cast directly to the PageOrientation enum.
        Support.PageOrientationSetter.Invoke(pstSetting, CType(Support.ResourceReader.ReadInt32(211328), PageOrientation))
        ' Picks the paper from the company's Paper setting after passing it through ReceiptHolder;
        ' a result other than 0, 1 or 2 leaves the paper kind as it was.
        Select Case Support.ReceiptHolder.Invoke(Support.ReportContext.ActiveDocument.CompInfo.Paper)
            Case 0
                Support.PaperKindSetter.Invoke(pstSetting, CType(Support.ResourceReader.ReadInt32(211332), System.Drawing.Printing.PaperKind))
            Case 1
                Support.PaperKindSetter.Invoke(pstSetting, CType(Support.ResourceReader.ReadInt32(211336), System.Drawing.Printing.PaperKind))
            Case 2
                Support.PaperKindSetter.Invoke(pstSetting, CType(Support.ResourceReader.ReadInt32(211340), System.Drawing.Printing.PaperKind))
                ' Only case 2 also sets an explicit height and width, each converted through
                ' ConvertUnit like the margins.
                Support.PaperHeightSetter.Invoke(pstSetting, Support.InstanceHolder108.ConvertUnit(Support.ResourceReader.ReadSingle(211344)))
                Support.PaperWidthSetter.Invoke(pstSetting, Support.InstanceHolder108.ConvertUnit(Support.ResourceReader.ReadSingle(211348)))
        End Select
        pstSetting = Support.PageSettingsHolder.PageSettings
        ' Each box in this list gets an empty string through ProtectedSelfHolder040, and the named
        ' boxes CustomerNameBox and ItemQuantityBox are handled the same way as the numbered ones.
        Support.ProtectedSelfHolder040.Invoke(FieldBox01, "")
        Support.ProtectedSelfHolder040.Invoke(FieldBox02, "")
        Support.ProtectedSelfHolder040.Invoke(FieldBox03, "")
        Support.ProtectedSelfHolder040.Invoke(FieldBox04, "")
        Support.ProtectedSelfHolder040.Invoke(FieldBox05, "")
        Support.ProtectedSelfHolder040.Invoke(FieldBox06, "")
        Support.ProtectedSelfHolder040.Invoke(FieldBox07, "")
        Support.ProtectedSelfHolder040.Invoke(CustomerNameBox, "")
        Support.ProtectedSelfHolder040.Invoke(FieldBox08, "")
        Support.ProtectedSelfHolder040.Invoke(FieldBox09, "")
        Support.ProtectedSelfHolder040.Invoke(FieldBox10, "")
        Support.ProtectedSelfHolder040.Invoke(FieldBox11, "")
        Support.ProtectedSelfHolder040.Invoke(FieldBox12, "")
        Support.ProtectedSelfHolder040.Invoke(FieldBox13, "")
        Support.ProtectedSelfHolder040.Invoke(FieldBox14, "")
        Support.ProtectedSelfHolder040.Invoke(FieldBox15, "")
        Support.ProtectedSelfHolder040.Invoke(FieldBox16, "")
        Support.ProtectedSelfHolder040.Invoke(FieldBox17, "")
        Support.ProtectedSelfHolder040.Invoke(ItemQuantityBox, "")
        Support.ProtectedSelfHolder040.Invoke(FieldBox18, "")
        Support.ProtectedSelfHolder040.Invoke(FieldBox19, "")
        Support.ProtectedSelfHolder040.Invoke(FieldBox20, "")
        Support.ProtectedSelfHolder040.Invoke(FieldBox21, "")
        Support.ProtectedSelfHolder040.Invoke(FieldBox22, "")
        Support.ProtectedSelfHolder040.Invoke(FieldBox23, "")
        Support.ProtectedSelfHolder040.Invoke(FieldBox24, "")
        Support.ProtectedSelfHolder040.Invoke(FieldBox25, "")
        Support.ProtectedSelfHolder040.Invoke(FieldBox26, "")
        Support.ProtectedSelfHolder040.Invoke(FieldBox27, "")
        ' ItemTotalBox is the only box here given string table entry 232 rather than a literal
        ' empty string.
        Support.ProtectedSelfHolder040.Invoke(ItemTotalBox, Support.StringTable2.GetString(232))
        ' The company ReceiptNote goes through Holder045, then SpaceTrimmer, and the result
        ' becomes the footer label's text.
        Support.TextSetter.Invoke(FooterNoteLabel, Support.SpaceTrimmer.Invoke(Support.Holder045.Invoke(Support.ReportContext.ActiveDocument.CompInfo.ReceiptNote)))
    End Sub

#End Region

End Class
