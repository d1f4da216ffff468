Option Strict Off
Option Explicit On
Partial Public Class arReceiptTaxA405
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents CrossSectionLine1 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossSectionLine2 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossSectionLine3 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossSectionLine4 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox1 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents Line1 As DataDynamics.ActiveReports.Line
    Private WithEvents Barcode1 As DataDynamics.ActiveReports.Barcode
    Private WithEvents ReportInfo1 As DataDynamics.ActiveReports.ReportInfo
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents Label4 As DataDynamics.ActiveReports.Label
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents Label6 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox2 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line2 As DataDynamics.ActiveReports.Line
    Private WithEvents Line3 As DataDynamics.ActiveReports.Line
    Private WithEvents Picture1 As DataDynamics.ActiveReports.Picture
    Private WithEvents Label7 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox3 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox4 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Shape1 As DataDynamics.ActiveReports.Shape
    Private WithEvents Label8 As DataDynamics.ActiveReports.Label
    Private WithEvents Label9 As DataDynamics.ActiveReports.Label
    Private WithEvents Shape2 As DataDynamics.ActiveReports.Shape
    Private WithEvents Label10 As DataDynamics.ActiveReports.Label
    Private WithEvents Label11 As DataDynamics.ActiveReports.Label
    Private WithEvents Label12 As DataDynamics.ActiveReports.Label
    Private WithEvents Label13 As DataDynamics.ActiveReports.Label
    Private WithEvents Line4 As DataDynamics.ActiveReports.Line
    Private WithEvents Label14 As DataDynamics.ActiveReports.Label
    Private WithEvents Label15 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox5 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line5 As DataDynamics.ActiveReports.Line
    Private WithEvents CrossSectionLine5 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents Line6 As DataDynamics.ActiveReports.Line
    Private WithEvents Line7 As DataDynamics.ActiveReports.Line
    Private WithEvents Line8 As DataDynamics.ActiveReports.Line
    Private WithEvents Label16 As DataDynamics.ActiveReports.Label
    Private WithEvents Line9 As DataDynamics.ActiveReports.Line
    Private WithEvents Picture2 As DataDynamics.ActiveReports.Picture
    Private WithEvents Label17 As DataDynamics.ActiveReports.Label
    Private WithEvents Label18 As DataDynamics.ActiveReports.Label
    Private WithEvents Label19 As DataDynamics.ActiveReports.Label
    Private WithEvents Label20 As DataDynamics.ActiveReports.Label
    Private WithEvents Shape3 As DataDynamics.ActiveReports.Shape
    Private WithEvents Label21 As DataDynamics.ActiveReports.Label

    ''' <summary>
    ''' Runs on every fetch. _pageNumber carries over from one fetch to the next and is not reset in
    ''' this method, so its value keeps building across calls.
    ''' </summary>
    Private Sub ReportFetchData(ByVal sender As Object, ByVal e As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs)
        ' The counter advances before the comparison, so this fetch is tested against the updated
        ' value, not the previous one.
        _pageNumber += Support.ConstantTable.ReadInt32(260212)
        ' The test is strictly greater, so a counter equal to _pageCount still takes the second
        ' branch.
        If _pageNumber > _pageCount Then
            ' Each branch passes a flag that is true when its table entry is non-zero. The entries
            ' are read again on every fetch.
            Support.FetchHelper.SetVisible(e, Support.ConstantTable.ReadInt32(260216) <> 0)
        Else
            Support.FetchHelper.SetVisible(e, Support.ConstantTable.ReadInt32(260220) <> 0)
        End If
    End Sub

    ''' <summary>
    ''' The signature takes a plain EventArgs, so it can handle any event with that shape.
    ''' </summary>
    Private Sub AdvanceLoadToken(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The less-than result becomes 1 or 0 and is compared with a table entry. That entry
        ' decides which branch resets the token and which one adds to it.
        If If(_loadTokenId < Support.ConstantTable.ReadInt32(260224), 1, 0) = Support.ConstantTable.ReadInt32(260228) Then
            ' This branch assigns a fixed value and drops whatever the token held before.
            _loadTokenId = Support.ConstantTable.ReadInt32(260232)
        Else
            _loadTokenId += Support.ConstantTable.ReadInt32(260236)
        End If
    End Sub

End Class
