' Drives how many rows an ActiveReports report fetches and keeps a page counter shared across
' report instances. Each FetchData call advances _lastRowIndex and sets the fetch end-of-data flag
' according to whether it has passed _pageCount. ReportStart either resets or advances _pageIndex.
Partial Public Class arReceiptTaxA401
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents TxtNetDiscount As DataDynamics.ActiveReports.TextBox
    Private WithEvents LblCustomerTaxId As DataDynamics.ActiveReports.Label
    Private WithEvents TxtCustomerTaxId As DataDynamics.ActiveReports.TextBox
    Private WithEvents LblBusinessTaxId As DataDynamics.ActiveReports.Label
    Private WithEvents LblAuthorizedName As DataDynamics.ActiveReports.Label
    Private WithEvents TxtReferenceDoc As DataDynamics.ActiveReports.TextBox
    Private WithEvents PicAuthorized As DataDynamics.ActiveReports.Picture
    Private WithEvents PicPayee As DataDynamics.ActiveReports.Picture
    Private WithEvents TxtCondition As DataDynamics.ActiveReports.TextBox
    Private WithEvents TxtInvoiceId As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' Being Shared, this counter persists across every instance of the report within the process.
    ''' </summary>
    Private Shared _pageIndex As Integer

    Private Sub OnFetchData(sender As Object, e As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        _lastRowIndex = _lastRowIndex + Support.ConstantTable.ReadInt32(244560)
        ' The test is strict, so when _lastRowIndex equals _pageCount the Else branch runs.
        If _lastRowIndex > _pageCount Then
            ' Both branches set the flag, so every fetch assigns it from a table value tested
            ' against zero.
            Support.FetchEofSetter.Invoke(e, Support.ConstantTable.ReadInt32(244564) <> 0)
        Else
            Support.FetchEofSetter.Invoke(e, Support.ConstantTable.ReadInt32(244568) <> 0)
        End If
    End Sub

    Private Sub OnReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        ' The comparison becomes 1 or 0 before matching the table value, so that value decides
        ' which branch resets.
        If If(_pageIndex < Support.ConstantTable.ReadInt32(244572), 1, 0) = Support.ConstantTable.ReadInt32(244576) Then
            _pageIndex = Support.ConstantTable.ReadInt32(244580)
        Else
            _pageIndex = _pageIndex + Support.ConstantTable.ReadInt32(244584)
        End If
    End Sub
End Class
