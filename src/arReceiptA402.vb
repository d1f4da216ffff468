' Builds an ActiveReports report whose detail rows come from a counter rather than a bound data
' source. Each FetchData call advances _pageNumber by a step read from Support.ResourceReader and
' stops the data once the counter passes _sourceKey. Separately, each PageStart either resets
' _reportKey or adds to it, again using values from the resource reader. The two handlers share no
' field, so the row count depends only on the fetch counter and its limit.
Imports DataDynamics.ActiveReports
Partial Public Class arReceiptA402
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Controls are declared WithEvents so handlers can be attached to them. Their placement and
    ''' formatting are not set in this class.
    ''' </summary>
    Private WithEvents ReceiptLabel01 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel02 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLine01 As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptLabel03 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel04 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox01 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLine02 As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptLabel05 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel06 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptCheckBox01 As DataDynamics.ActiveReports.CheckBox
    Private WithEvents ReceiptCheckBox02 As DataDynamics.ActiveReports.CheckBox
    Private WithEvents ReceiptCheckBox03 As DataDynamics.ActiveReports.CheckBox
    Private WithEvents ReceiptLabel07 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptCrossSectionLine01 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents ReceiptCrossSectionLine02 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents ReceiptCrossSectionLine03 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents ReceiptCrossSectionLine04 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents ReceiptCrossSectionLine05 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents ReceiptTextBox02 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox03 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLine03 As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptLabel08 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox04 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLine04 As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptLabel09 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLine05 As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptLabel10 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox05 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLine06 As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptLine07 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' The barcode and ReportInfo controls sit among the static labels and lines; nothing here
    ''' assigns their values.
    ''' </summary>
    Private WithEvents ReceiptBarcode As DataDynamics.ActiveReports.Barcode
    Private WithEvents ReceiptReportInfo As DataDynamics.ActiveReports.ReportInfo
    Private WithEvents ReceiptLabel11 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel12 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel13 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLine08 As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptLabel14 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel15 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel16 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLine09 As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptLabel17 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox06 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLine10 As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptCheckBox04 As DataDynamics.ActiveReports.CheckBox
    Private WithEvents ReceiptLine11 As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptPicture01 As DataDynamics.ActiveReports.Picture
    Private WithEvents ReceiptPicture02 As DataDynamics.ActiveReports.Picture
    Private WithEvents ReceiptLabel18 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox07 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox08 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptShape01 As DataDynamics.ActiveReports.Shape
    Private WithEvents ReceiptShape02 As DataDynamics.ActiveReports.Shape
    Private WithEvents ReceiptLabel19 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox09 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel20 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel21 As DataDynamics.ActiveReports.Label

    ''' <summary>
    ''' The report engine raises FetchData before each detail record. Setting EOF to False asks for
    ''' one more record, so this handler alone decides how many detail rows print.
    ''' </summary>
    Private Sub HandleDetailFetch(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData

        ' The step is read again on every call. If it is zero or negative, the counter never rises
        ' past _sourceKey, EOF stays False, and fetching continues.
        _pageNumber = _pageNumber + Support.ResourceReader.ReadInt32(189320)

        ' The test is strictly greater-than, so a counter equal to _sourceKey still yields a row.
        ' With a step of 1 and a counter starting at 0 and _sourceKey of 3, rows print at 1, 2 and
        ' 3, and EOF is set at 4.
        If _pageNumber > _sourceKey Then
            eArgs.EOF = True
        Else
            eArgs.EOF = False
        End If
    End Sub

    ''' <summary>
    ''' PageStart fires once per page before its content is laid out, so _reportKey changes once per
    ''' page rather than once per row.
    ''' </summary>
    Private Sub HandlePageStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.PageStart
        ' The If turns the comparison into 1 or 0 and checks it against a value read from
        ' resources. Whether a key below the threshold resets or accumulates therefore depends on
        ' that read value.
        If If(_reportKey < Support.ResourceReader.ReadInt32(189332), 1, 0) = Support.ResourceReader.ReadInt32(189336) Then
            _reportKey = Support.ResourceReader.ReadInt32(189340)
        Else
            ' Otherwise the key accumulates by a fixed read amount on each page.
            _reportKey = _reportKey + Support.ResourceReader.ReadInt32(189344)
        End If
    End Sub

End Class
