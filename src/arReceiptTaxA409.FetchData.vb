' Runs the record loop of an ActiveReports receipt report. Each FetchData event advances
' RecordIndex and sets the end-of-data flag, picking one of two stored values by whether
' RecordIndex has passed _pageCount. PageStart separately resets or advances the shared
' _maxRowsPerPage. All step sizes and flags are integers read from Support.ResourceReader at fixed
' offsets.
Option Strict Off
Option Explicit On
Partial Public Class arReceiptTaxA409
	Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents _lblTaxType2 As DataDynamics.ActiveReports.Label
    Private WithEvents _lblCustomerTaxID As DataDynamics.ActiveReports.Label
    Private WithEvents _txtCustomerTaxID As DataDynamics.ActiveReports.TextBox
    Private WithEvents _lblBusinessTaxID As DataDynamics.ActiveReports.Label
    Private WithEvents _txtReferenceDoc As DataDynamics.ActiveReports.TextBox
    Private WithEvents _txtCondition As DataDynamics.ActiveReports.TextBox
    Private WithEvents _txtInvoiceID As DataDynamics.ActiveReports.TextBox
    Private WithEvents _picPayee As DataDynamics.ActiveReports.Picture
    Private WithEvents _picAuthorized As DataDynamics.ActiveReports.Picture
    Private WithEvents _lblPayeeName2 As DataDynamics.ActiveReports.Label
    Private WithEvents _lblAuthorizedName As DataDynamics.ActiveReports.Label
    Private WithEvents _txtBusiness As DataDynamics.ActiveReports.TextBox
    Private WithEvents _lblPayCheque As DataDynamics.ActiveReports.Label
    Private WithEvents _pageNoFMReportInfo As DataDynamics.ActiveReports.ReportInfo
    Private WithEvents _lblPrintDateReceipt As DataDynamics.ActiveReports.Label

    ''' <summary>
    ''' Shared, so its value carries across every instance of this report in the process.
    ''' </summary>
    Private Shared _maxRowsPerPage As Integer

    Private Sub OnFetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        ' The comparison below uses this updated index.
        RecordIndex += Global.Support.ResourceReader.ReadInt32(273640)
        If RecordIndex > _pageCount Then
            ' The end-of-data flag is true only when the stored integer is nonzero.
            Global.Support.FetchEofSetter.Invoke(eArgs, Global.Support.ResourceReader.ReadInt32(273644) <> 0)
        Else
            Global.Support.FetchEofSetter.Invoke(eArgs, Global.Support.ResourceReader.ReadInt32(273648) <> 0)
        End If
    End Sub

    Private Sub OnPageStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.PageStart
        ' The less-than test becomes 1 or 0 and is compared with a stored integer, so either
        ' branch can follow either outcome.
        If If(_maxRowsPerPage < Global.Support.ResourceReader.ReadInt32(273652), 1, 0) = Global.Support.ResourceReader.ReadInt32(273656) Then
            _maxRowsPerPage = Global.Support.ResourceReader.ReadInt32(273660)
        Else
            _maxRowsPerPage += Global.Support.ResourceReader.ReadInt32(273664)
        End If
    End Sub

End Class
