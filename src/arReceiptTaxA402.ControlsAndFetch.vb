Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports Support

Partial Public Class arReceiptTaxA402
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Layout controls of the report, declared WithEvents so any handler can attach to their events
    ''' with a Handles clause; the detail and fetch handlers write to other controls and counters,
    ''' not to these fields.
    ''' </summary>
    Private WithEvents BarcodeInvoiceId As DataDynamics.ActiveReports.Barcode
    Private WithEvents PageNoReportInfo As DataDynamics.ActiveReports.ReportInfo
    Private WithEvents Label46 As DataDynamics.ActiveReports.Label
    Private WithEvents Label45 As DataDynamics.ActiveReports.Label
    Private WithEvents Label44 As DataDynamics.ActiveReports.Label
    Private WithEvents PayeeNameLabel As DataDynamics.ActiveReports.Label
    Private WithEvents Line36 As DataDynamics.ActiveReports.Line
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents Line37 As DataDynamics.ActiveReports.Line
    Private WithEvents AuthorizedNameLabel As DataDynamics.ActiveReports.Label
    Private WithEvents Label19 As DataDynamics.ActiveReports.Label
    Private WithEvents PrintDateReceiptLabel As DataDynamics.ActiveReports.Label
    Private WithEvents Line4 As DataDynamics.ActiveReports.Line
    Private WithEvents Label33 As DataDynamics.ActiveReports.Label
    Private WithEvents Label42 As DataDynamics.ActiveReports.Label
    Private WithEvents Label43 As DataDynamics.ActiveReports.Label
    Private WithEvents Line6 As DataDynamics.ActiveReports.Line
    Private WithEvents ReferenceDocTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line8 As DataDynamics.ActiveReports.Line
    Private WithEvents Line9 As DataDynamics.ActiveReports.Line
    Private WithEvents PictureAuthorized As DataDynamics.ActiveReports.Picture
    Private WithEvents PicturePayee As DataDynamics.ActiveReports.Picture
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents ConditionTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents InvoiceIdTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents Shape1 As DataDynamics.ActiveReports.Shape
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents Shape4 As DataDynamics.ActiveReports.Shape
    Private WithEvents Label18 As DataDynamics.ActiveReports.Label
    Private WithEvents QuantityTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents UnitTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents PriceTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents DiscountTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label10 As DataDynamics.ActiveReports.Label
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents Label12 As DataDynamics.ActiveReports.Label
    Private WithEvents Label13 As DataDynamics.ActiveReports.Label
    Private WithEvents Label4 As DataDynamics.ActiveReports.Label
    Private WithEvents Label11 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' In ActiveReports a cross-section line runs from a header section to its matching footer, so
    ''' these two rules stretch across every detail row printed between them.
    ''' </summary>
    Private WithEvents CrossSectionLine4 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossSectionLine5 As DataDynamics.ActiveReports.CrossSectionLine

    ''' <summary>
    ''' ActiveReports raises FetchData before each detail row, so _currentPage has already moved on
    ''' when FormatDetail prints it as the row number. The branch taken here decides which boolean
    ''' goes out with the event args, and that is what ends or continues the run of detail rows.
    ''' </summary>
    Private Sub HandleFetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        ' The count advances before the limit check, so the fetch that crosses the limit already
        ' sees the new value.
        _currentPage = _currentPage + ResourceReader.ReadInt32(247872)
        ' The comparison is strict: a count equal to _pageLimit still takes the second branch.
        If _currentPage > _pageLimit Then
            ' Both calls pass the same event args; only the resource entry behind the boolean
            ' differs between the two branches.
            FetchEofSetter.Invoke(eArgs, ResourceReader.ReadInt32(247876) <> 0)
        Else
            FetchEofSetter.Invoke(eArgs, ResourceReader.ReadInt32(247880) <> 0)
        End If
    End Sub

    ''' <summary>
    ''' Runs once at the start of each report run, before any fetch or detail formatting. _printPass
    ''' outlives a single run, so its value carries into the next one unless the reset branch is
    ''' taken.
    ''' </summary>
    Private Sub HandleReportStart(ByVal sender As System.Object, ByVal eArgs As System.EventArgs) Handles Me.ReportStart
        ' The inner If turns the comparison into 1 or 0, and that number is matched against the
        ' value read here to choose between resetting and advancing the shared count.
        If If(_printPass < ResourceReader.ReadInt32(247884), 1, 0) = ResourceReader.ReadInt32(247888) Then
            ' The reset stores a resource value, not a literal, so the count restarts from
            ' whatever number the table holds at that entry.
            _printPass = ResourceReader.ReadInt32(247892)
        Else
            ' Without the reset branch, this counter keeps growing across every run in the
            ' process.
            _printPass = _printPass + ResourceReader.ReadInt32(247896)
        End If
    End Sub

End Class
