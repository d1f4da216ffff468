' Lays out a receipt-style ActiveReport and runs its record loop and a per-page counter. The
' control fields form the printed layout, and two event handlers hold the logic. On each FetchData
' event, HandleFetchData adds a stored integer to _rowCount, checks whether the total has passed
' _recordCount, and passes a Boolean built from another stored integer to FetchEofSetter. On each
' PageStart event, HandlePageStart either sets _resourceKey to a stored integer or adds one to it.
' Every stored integer comes from Support.ResourceReader.ReadInt32 at a fixed offset, so both
' handlers depend on those values as well as on the counters.
Partial Public Class arReceiptA401
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Each control is declared WithEvents so that a Handles clause could bind to its events, but
    ''' the two handlers below bind only to the report's own events.
    ''' </summary>
    Private WithEvents TitleTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents TopRuleLine As DataDynamics.ActiveReports.Line
    Private WithEvents TitleLabel As DataDynamics.ActiveReports.Label
    Private WithEvents DateLabel As DataDynamics.ActiveReports.Label
    Private WithEvents HeaderRuleLine As DataDynamics.ActiveReports.Line
    Private WithEvents NameLabel As DataDynamics.ActiveReports.Label
    Private WithEvents AddressLabel As DataDynamics.ActiveReports.Label
    Private WithEvents NameTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents MiddleRuleLine As DataDynamics.ActiveReports.Line
    Private WithEvents AmountLabel As DataDynamics.ActiveReports.Label
    Private WithEvents TotalLabel As DataDynamics.ActiveReports.Label
    Private WithEvents CashCheckBox As DataDynamics.ActiveReports.CheckBox
    Private WithEvents ChequeCheckBox As DataDynamics.ActiveReports.CheckBox
    Private WithEvents CardCheckBox As DataDynamics.ActiveReports.CheckBox
    Private WithEvents PaymentLabel As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Unlike the plain Line fields, these cross-section lines run from a header section down
    ''' through its matching footer, which lets them draw column rules across the detail rows.
    ''' </summary>
    Private WithEvents DetailColumnLine1 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents DetailColumnLine2 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents DetailColumnLine3 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents DetailColumnLine4 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents DetailColumnLine5 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents DetailColumnLine6 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents ItemTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents QuantityTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents FooterRuleLine As DataDynamics.ActiveReports.Line
    Private WithEvents ItemLabel As DataDynamics.ActiveReports.Label
    Private WithEvents PriceTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents SummaryRuleLine As DataDynamics.ActiveReports.Line
    Private WithEvents SubtotalLabel As DataDynamics.ActiveReports.Label
    Private WithEvents TaxRuleLine As DataDynamics.ActiveReports.Line
    Private WithEvents TaxLabel As DataDynamics.ActiveReports.Label
    Private WithEvents TaxTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents BottomRuleLine As DataDynamics.ActiveReports.Line
    Private WithEvents SignatureRuleLine As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptBarcode As DataDynamics.ActiveReports.Barcode
    Private WithEvents ReportInfoItem As DataDynamics.ActiveReports.ReportInfo
    Private WithEvents CashierLabel As DataDynamics.ActiveReports.Label
    Private WithEvents CashierNameLabel As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptNumberLabel As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptNumberLine As DataDynamics.ActiveReports.Line
    Private WithEvents ThankYouLabel As DataDynamics.ActiveReports.Label
    Private WithEvents WebsiteLabel As DataDynamics.ActiveReports.Label
    Private WithEvents PhoneLabel As DataDynamics.ActiveReports.Label
    Private WithEvents PhoneRuleLine As DataDynamics.ActiveReports.Line
    Private WithEvents ChangeLabel As DataDynamics.ActiveReports.Label
    Private WithEvents ChangeTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents ChangeRuleLine As DataDynamics.ActiveReports.Line
    Private WithEvents VoidCheckBox As DataDynamics.ActiveReports.CheckBox
    Private WithEvents VoidRuleLine As DataDynamics.ActiveReports.Line
    Private WithEvents LogoPicture As DataDynamics.ActiveReports.Picture
    Private WithEvents StampPicture As DataDynamics.ActiveReports.Picture
    Private WithEvents StoreLabel As DataDynamics.ActiveReports.Label
    Private WithEvents StoreTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents StoreAddressTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents HeaderShape As DataDynamics.ActiveReports.Shape
    Private WithEvents FooterShape As DataDynamics.ActiveReports.Shape
    Private WithEvents FooterLabel As DataDynamics.ActiveReports.Label
    Private WithEvents FooterTextBox As DataDynamics.ActiveReports.TextBox

    ''' <summary>
    ''' The step added to _rowCount is whatever integer is read, not a fixed 1. The total therefore
    ''' carries over between fetches, and a step of zero would leave the count where it is.
    ''' </summary>
    Private Sub HandleFetchData(ByVal sender As Object, ByVal e As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        _rowCount += Support.ResourceReader.ReadInt32(185504)

        ' The test is strict, so when _rowCount exactly equals _recordCount the else branch runs.
        If _rowCount > _recordCount Then
            ' Only the result of comparing the read value with zero reaches FetchEofSetter, so every
            ' non-zero value acts the same.
            Support.FetchEofSetter.Invoke(e, Support.ResourceReader.ReadInt32(185508) <> 0)

        Else
            ' This matches the call above except for the offset read, so the only thing the
            ' comparison decides is which stored integer is tested against zero.
            Support.FetchEofSetter.Invoke(e, Support.ResourceReader.ReadInt32(185512) <> 0)
        End If
    End Sub

    Private Sub HandlePageStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.PageStart
        ' If(...) turns the comparison into 0 or 1, which is then compared with a second stored
        ' integer. For example, with _resourceKey at 3 and a first stored value of 5 the left side
        ' is 1, and the reset branch runs only if the second value is also 1. If that value is
        ' neither 0 nor 1, the reset branch can never run.
        If If(_resourceKey < Support.ResourceReader.ReadInt32(185516), 1, 0) = Support.ResourceReader.ReadInt32(185520) Then
            ' This overwrites any amount built up on earlier pages.
            _resourceKey = Support.ResourceReader.ReadInt32(185524)

        Else
            ' This path accumulates across pages, so _resourceKey keeps the sum of every increment
            ' since the last reset.
            _resourceKey += Support.ResourceReader.ReadInt32(185528)
        End If
    End Sub
End Class
