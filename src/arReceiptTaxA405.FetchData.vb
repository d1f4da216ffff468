' Drives the report's record loop from counters instead of a data source. Each FetchData call
' advances _pageNumber and sets the end-of-data flag from a comparison with _pageCount.
' ReportStart moves a shared load token. Every step, flag and bound comes from
' Support.ConstantTable.
Option Strict Off
Option Explicit On
Partial Public Class arReceiptTaxA405
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents CrossSectionLine4 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox1 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line1 As DataDynamics.ActiveReports.Line
    Private WithEvents Barcode1 As DataDynamics.ActiveReports.Barcode
    Private WithEvents ReportInfo1 As DataDynamics.ActiveReports.ReportInfo
    Private WithEvents TextBox2 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line3 As DataDynamics.ActiveReports.Line
    Private WithEvents Picture1 As DataDynamics.ActiveReports.Picture
    Private WithEvents TextBox3 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox4 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label14 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox5 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Picture2 As DataDynamics.ActiveReports.Picture

    Private Sub ReportFetchData(ByVal sender As Object, ByVal e As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        _pageNumber += Support.ConstantTable.ReadInt32(260212)
        ' The comparison is strict, so a fetch where _pageNumber equals _pageCount takes the Else
        ' branch, like any lower count.
        If _pageNumber > _pageCount Then
            Support.FetchEofSetter.Invoke(e, Support.ConstantTable.ReadInt32(260216) <> 0)
        Else
            Support.FetchEofSetter.Invoke(e, Support.ConstantTable.ReadInt32(260220) <> 0)
        End If
    End Sub

    ''' <summary>
    ''' Shared, so the token is kept across every instance of this report in the process.
    ''' </summary>
    Private Shared _loadTokenId As Integer

    Private Sub AdvanceLoadToken(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        ' The inner If turns the comparison into 1 or 0 so it can be matched against a table
        ' value. The matching case resets the token, and any other case adds a table step to it.
        If If(_loadTokenId < Support.ConstantTable.ReadInt32(260224), 1, 0) = Support.ConstantTable.ReadInt32(260228) Then
            _loadTokenId = Support.ConstantTable.ReadInt32(260232)
        Else
            _loadTokenId += Support.ConstantTable.ReadInt32(260236)
        End If
    End Sub

End Class
