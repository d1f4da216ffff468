' Declares the receipt report's layout controls and handles two report events that update counters
' kept on the instance. On each FetchData event, _invoiceId advances by a stored step and is
' compared with _recordCount, and the outcome sets the fetch arguments' end-of-data flag through
' Support.FetchEofSetter. On each PageStart event, _cacheLimit is either reset or advanced. Every
' step, threshold and flag value comes from Support.ResourceReader.ReadInt32, so the counters'
' behaviour depends on those stored integers.
Partial Public Class arReceiptA406
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Each control is a WithEvents field, so a handler in this class can bind to its events with a
    ''' Handles clause.
    ''' </summary>
    Private WithEvents TopSectionLine As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents BottomSectionLine As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents LeftSectionLine As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents RightSectionLine As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents MiddleSectionLine As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents TitleLabel As DataDynamics.ActiveReports.Label
    Private WithEvents AmountTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents DateLabel As DataDynamics.ActiveReports.Label
    Private WithEvents HeaderLine As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptBarcode As DataDynamics.ActiveReports.Barcode
    Private WithEvents ReportInfoBox As DataDynamics.ActiveReports.ReportInfo
    Private WithEvents NumberLabel As DataDynamics.ActiveReports.Label
    Private WithEvents NameLabel As DataDynamics.ActiveReports.Label
    Private WithEvents AddressLabel As DataDynamics.ActiveReports.Label
    Private WithEvents FooterLine As DataDynamics.ActiveReports.Line
    Private WithEvents TotalLabel As DataDynamics.ActiveReports.Label
    Private WithEvents TaxLabel As DataDynamics.ActiveReports.Label
    Private WithEvents SubtotalLabel As DataDynamics.ActiveReports.Label
    Private WithEvents DividerLine As DataDynamics.ActiveReports.Line
    Private WithEvents PaymentLabel As DataDynamics.ActiveReports.Label
    Private WithEvents PaymentTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents SeparatorLine As DataDynamics.ActiveReports.Line
    Private WithEvents GridLine As DataDynamics.ActiveReports.Line
    Private WithEvents LogoPicture As DataDynamics.ActiveReports.Picture
    Private WithEvents SignaturePicture As DataDynamics.ActiveReports.Picture
    Private WithEvents ClientLabel As DataDynamics.ActiveReports.Label
    Private WithEvents ClientTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents NoteTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents CornerShape As DataDynamics.ActiveReports.Shape
    Private WithEvents FrameShape As DataDynamics.ActiveReports.Shape
    Private WithEvents StatusLabel As DataDynamics.ActiveReports.Label
    Private WithEvents ReferenceLabel As DataDynamics.ActiveReports.Label
    Private WithEvents DueDateLabel As DataDynamics.ActiveReports.Label
    Private WithEvents BadgeShape As DataDynamics.ActiveReports.Shape
    Private WithEvents CurrencyLabel As DataDynamics.ActiveReports.Label
    Private WithEvents QuantityLabel As DataDynamics.ActiveReports.Label
    Private WithEvents PriceLabel As DataDynamics.ActiveReports.Label
    Private WithEvents DiscountLabel As DataDynamics.ActiveReports.Label
    Private WithEvents ClosingLine As DataDynamics.ActiveReports.Line
    Private WithEvents VatLabel As DataDynamics.ActiveReports.Label
    Private WithEvents ServiceLabel As DataDynamics.ActiveReports.Label
    Private WithEvents ItemLabel As DataDynamics.ActiveReports.Label
    Private WithEvents DescriptionLabel As DataDynamics.ActiveReports.Label
    Private WithEvents TopRuleLine As DataDynamics.ActiveReports.Line
    Private WithEvents BottomRuleLine As DataDynamics.ActiveReports.Line
    Private WithEvents FooterNoteLabel As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' ActiveReports raises FetchData once per record request, so _invoiceId moves forward by one
    ''' step for every record the report asks for.
    ''' </summary>
    Private Sub HandleDetailFetch(ByVal a As Object, ByVal b As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        ' The step is read again from the resource store on every fetch rather than kept in a
        ' field.
        _invoiceId = _invoiceId + Support.ResourceReader.ReadInt32(204468)
        ' The test is strictly greater, so a counter equal to _recordCount takes the second
        ' branch; for example, with _recordCount at 3 and a step of 1, the fetch that brings the
        ' counter to 4 is the first to take this branch.
        If _invoiceId > _recordCount Then
            ' The end-of-data flag becomes True exactly when the stored integer is nonzero, and it
            ' is written through the setter delegate on the arguments object b.
            Support.FetchEofSetter.Invoke(b, Support.ResourceReader.ReadInt32(204472) <> 0)
        Else
            ' This branch converts its stored integer in the same way, so the flag each branch
            ' produces depends entirely on the stored values.
            Support.FetchEofSetter.Invoke(b, Support.ResourceReader.ReadInt32(204476) <> 0)
        End If
    End Sub 'HandleDetailFetch
    ''' <summary>
    ''' This handler runs at the start of every page and, despite its name, only updates
    ''' _cacheLimit.
    ''' </summary>
    Private Sub AlternateRowShading(ByVal a As Object, ByVal b As System.EventArgs) Handles Me.PageStart
        ' The threshold test is turned into 1 or 0 and compared with a stored integer, so that
        ' stored value decides which outcome of the threshold test leads to the reset.
        If If(_cacheLimit < Support.ResourceReader.ReadInt32(204480), 1, 0) = Support.ResourceReader.ReadInt32(204484) Then
            ' The counter restarts from a stored value rather than from zero.
            _cacheLimit = Support.ResourceReader.ReadInt32(204488)
        Else
            ' Otherwise the counter grows by a stored step on each page.
            _cacheLimit = _cacheLimit + Support.ResourceReader.ReadInt32(204492)
        End If
    End Sub 'AlternateRowShading
End Class 'arReceiptA406
