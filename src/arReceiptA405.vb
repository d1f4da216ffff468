' Lays out a printed receipt with ActiveReports and runs its own record loop. At ReportStart it
' sets margins, orientation and paper from the current document's PaperOption, gives each receipt
' field the same first call, and fills the header from the document's ReceiptText. Each FetchData
' raises _pageNumber and sets the end-of-data flag against _pageCount, so those two fields decide
' how many records are produced. Each PageStart either resets _reportCode or steps it forward.
' ActiveReports raises ReportStart before any FetchData or PageStart, so page setup is finished
' before the first record.
Partial Public Class arReceiptA405
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region "ActiveReports Designer generated code"
    Private WithEvents ReportTitleLabel As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptNumberBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents HeaderRule As DataDynamics.ActiveReports.Line
    Private WithEvents DateLabel As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' A CrossSectionLine runs from a header section down to its matching footer, so these six
    ''' dividers draw vertical column rules across the rows between them.
    ''' </summary>
    Private WithEvents ColumnDividerA As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents ColumnDividerB As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents ColumnDividerC As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents ColumnDividerD As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents ColumnDividerE As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents ColumnDividerF As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents AmountLabel As DataDynamics.ActiveReports.Label
    Private WithEvents AmountBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents PayerLabel As DataDynamics.ActiveReports.Label
    Private WithEvents FooterRule As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptBarcode As DataDynamics.ActiveReports.Barcode
    Private WithEvents ReportInfoField As DataDynamics.ActiveReports.ReportInfo
    Private WithEvents ReceivedFromLabel As DataDynamics.ActiveReports.Label
    Private WithEvents ReceivedForLabel As DataDynamics.ActiveReports.Label
    Private WithEvents TotalLabel As DataDynamics.ActiveReports.Label
    Private WithEvents TotalRule As DataDynamics.ActiveReports.Line
    Private WithEvents CashLabel As DataDynamics.ActiveReports.Label
    Private WithEvents CheckLabel As DataDynamics.ActiveReports.Label
    Private WithEvents CardLabel As DataDynamics.ActiveReports.Label
    Private WithEvents SignatureRule As DataDynamics.ActiveReports.Line
    Private WithEvents SignatureLabel As DataDynamics.ActiveReports.Label
    Private WithEvents PaymentMethodBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents SubtotalRule As DataDynamics.ActiveReports.Line
    Private WithEvents TaxRule As DataDynamics.ActiveReports.Line
    Private WithEvents CompanyLogo As DataDynamics.ActiveReports.Picture
    Private WithEvents SecondaryLogo As DataDynamics.ActiveReports.Picture
    Private WithEvents ReceiptDateLabel As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptNoteBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTotalBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents BorderShape As DataDynamics.ActiveReports.Shape
    Private WithEvents SealShape As DataDynamics.ActiveReports.Shape
#End Region

    ''' <summary>
    ''' ActiveReports calls this once per record. The counter is raised by a stored step before the
    ''' test, so the comparison sees the new value. Setting EOF tells the engine whether another
    ''' record follows, which bounds the detail loop.
    ''' </summary>
    Private Sub OnFetchData(sender As Object, e As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        _pageNumber = _pageNumber + Support.ResourceReader.ReadInt32(201028)
        ' The test is strictly greater, so a counter equal to _pageCount still takes the second
        ' branch. Which branch ends the loop depends on the two stored values that the <> 0 tests
        ' turn into Booleans.
        If _pageNumber > _pageCount Then
            Support.FetchEofSetter.Invoke(e, Support.ResourceReader.ReadInt32(201032) <> 0)
        Else
            Support.FetchEofSetter.Invoke(e, Support.ResourceReader.ReadInt32(201036) <> 0)
        End If
    End Sub

    Private Sub AdvanceReportCode(sender As Object, e As System.EventArgs) Handles Me.PageStart
        ' The comparison is first turned into 1 or 0 and then matched against a stored value.
        ' Whether the reset runs when _reportCode is below the limit, or when it is at or above
        ' it, therefore depends on that stored value.
        If If(_reportCode < Support.ResourceReader.ReadInt32(201040), 1, 0) = Support.ResourceReader.ReadInt32(201044) Then
            _reportCode = Support.ResourceReader.ReadInt32(201048)
        Else
            ' Otherwise the code grows by a stored step, so _reportCode changes once per page
            ' start rather than once per record.
            _reportCode = _reportCode + Support.ResourceReader.ReadInt32(201052)
        End If
    End Sub

    Private Sub OnReportStart(sender As Object, e As System.EventArgs) Handles Me.ReportStart
        Dim c As DataDynamics.ActiveReports.PageSettings = Support.PageSettingsGetter.Invoke(Me)
        ' Each margin is a single value read from resources and passed through
        ' InstanceHolder108.Apply before it is stored.
        Support.LeftMarginSetter.Invoke(Support.PageMarginsReader.Invoke(c), Support.InstanceHolder108.Apply(Support.ResourceReader.ReadSingle(201056)))
        Support.RightMarginSetter.Invoke(Support.PageMarginsReader.Invoke(c), Support.InstanceHolder108.Apply(Support.ResourceReader.ReadSingle(201060)))
        Support.TopMarginSetter.Invoke(Support.PageMarginsReader.Invoke(c), Support.InstanceHolder108.Apply(Support.ResourceReader.ReadSingle(201064)))
        Support.BottomMarginSetter.Invoke(Support.PageMarginsReader.Invoke(c), Support.InstanceHolder108.Apply(Support.ResourceReader.ReadSingle(201068)))
        Support.PageOrientationSetter.Invoke(c, Support.ResourceReader.ReadInt32(201072))
        ' A value other than 0, 1 or 2 matches no case and leaves the paper kind unchanged. Only
        ' case 2 also sets an explicit height and width.
        Select Case Support.ReceiptHolder.Invoke(Support.ReportContext.ActiveDocument.Current.PaperOption)
            Case 0
                Support.PaperKindSetter.Invoke(c, Support.ResourceReader.ReadInt32(201076))
            Case 1
                Support.PaperKindSetter.Invoke(c, Support.ResourceReader.ReadInt32(201080))
            Case 2
                Support.PaperKindSetter.Invoke(c, Support.ResourceReader.ReadInt32(201084))
                Support.PaperHeightSetter.Invoke(c, Support.InstanceHolder108.Apply(Support.ResourceReader.ReadSingle(201088)))
                Support.PaperWidthSetter.Invoke(c, Support.InstanceHolder108.Apply(Support.ResourceReader.ReadSingle(201092)))
        End Select
        c = Support.PageSettingsHolder.PageSettings
        ' Each control in this run gets the same call with an empty-string argument before any
        ' record is fetched. ReceiptNoteBox is the one exception and gets entry 232 of
        ' StringTable2 instead.
        Support.ProtectedSelfHolder040.Invoke(ReceiptField1, "")
        Support.ProtectedSelfHolder040.Invoke(ReceiptField2, "")
        Support.ProtectedSelfHolder040.Invoke(ReceiptField3, "")
        Support.ProtectedSelfHolder040.Invoke(ReceiptNumberBox, "")
        Support.ProtectedSelfHolder040.Invoke(ReceiptField4, "")
        Support.ProtectedSelfHolder040.Invoke(ReceiptField5, "")
        Support.ProtectedSelfHolder040.Invoke(ReceiptField6, "")
        Support.ProtectedSelfHolder040.Invoke(PaymentMethodBox, "")
        Support.ProtectedSelfHolder040.Invoke(ReceiptField7, "")
        Support.ProtectedSelfHolder040.Invoke(ReceiptField8, "")
        Support.ProtectedSelfHolder040.Invoke(ReceiptField9, "")
        Support.ProtectedSelfHolder040.Invoke(ReceiptField10, "")
        Support.ProtectedSelfHolder040.Invoke(ReceiptField11, "")
        Support.ProtectedSelfHolder040.Invoke(ReceiptField12, "")
        Support.ProtectedSelfHolder040.Invoke(ReceiptField13, "")
        Support.ProtectedSelfHolder040.Invoke(ReceiptField14, "")
        Support.ProtectedSelfHolder040.Invoke(ReceiptField15, "")
        Support.ProtectedSelfHolder040.Invoke(ReceiptField16, "")
        Support.ProtectedSelfHolder040.Invoke(ReceiptTotalBox, "")
        Support.ProtectedSelfHolder040.Invoke(ReceiptField17, "")
        Support.ProtectedSelfHolder040.Invoke(ReceiptField18, "")
        Support.ProtectedSelfHolder040.Invoke(ReceiptField19, "")
        Support.ProtectedSelfHolder040.Invoke(ReceiptField20, "")
        Support.ProtectedSelfHolder040.Invoke(ReceiptField21, "")
        Support.ProtectedSelfHolder040.Invoke(ReceiptField22, "")
        Support.ProtectedSelfHolder040.Invoke(ReceiptField23, "")
        Support.ProtectedSelfHolder040.Invoke(ReceiptField24, "")
        Support.ProtectedSelfHolder040.Invoke(ReceiptField25, "")
        Support.ProtectedSelfHolder040.Invoke(ReceiptField26, "")
        Support.ProtectedSelfHolder040.Invoke(ReceiptNoteBox, Support.StringTable2.GetString(232))
        ' ReceiptText goes through Holder045 first, and SpaceTrimmer then trims that result rather
        ' than the raw text.
        Support.TextSetter.Invoke(ReceiptHeaderBox, Support.SpaceTrimmer.Invoke(Support.Holder045.Invoke(Support.ReportContext.ActiveDocument.Current.ReceiptText)))
    End Sub
End Class
