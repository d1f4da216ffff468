' Declares the layout controls of an ActiveReports receipt report and controls how many times its
' detail data is fetched. The controls are held WithEvents so that the class can handle their
' events. Each FetchData call advances a page counter. Data ends once that counter passes the ID
' field of the data source's current record. Each ReportStart bumps a counter that is shared by
' every instance of the report.
Partial Public Class arReceiptTaxA5
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents SectionLineSix As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents BankNameText As DataDynamics.ActiveReports.TextBox
    Private WithEvents BankReferenceText As DataDynamics.ActiveReports.TextBox
    Private WithEvents TopRuleLine As DataDynamics.ActiveReports.Line
    Private WithEvents CustomerTaxIdLabel As DataDynamics.ActiveReports.Label
    Private WithEvents CustomerTaxIdText As DataDynamics.ActiveReports.TextBox
    Private WithEvents MiddleRuleLine As DataDynamics.ActiveReports.Line
    Private WithEvents BusinessTaxIdLabel As DataDynamics.ActiveReports.Label
    Private WithEvents LowerRuleLine As DataDynamics.ActiveReports.Line
    Private WithEvents Caption36 As DataDynamics.ActiveReports.Label
    Private WithEvents BankBranchText As DataDynamics.ActiveReports.TextBox
    Private WithEvents ChequeLine As DataDynamics.ActiveReports.Line
    Private WithEvents TransferLine As DataDynamics.ActiveReports.Line
    Private WithEvents LineEight As DataDynamics.ActiveReports.Line
    Private WithEvents CreditCardCheckBox As DataDynamics.ActiveReports.CheckBox
    Private WithEvents LineThirtySix As DataDynamics.ActiveReports.Line
    Private WithEvents Caption44 As DataDynamics.ActiveReports.Label
    Private WithEvents LineThirtySeven As DataDynamics.ActiveReports.Line
    Private WithEvents Caption45 As DataDynamics.ActiveReports.Label
    Private WithEvents TitleLabel As DataDynamics.ActiveReports.Label
    Private WithEvents SecondRuleLine As DataDynamics.ActiveReports.Line
    Private WithEvents PrintDateLabel As DataDynamics.ActiveReports.Label
    Private WithEvents FourthRuleLine As DataDynamics.ActiveReports.Line
    Private WithEvents BusinessNameText As DataDynamics.ActiveReports.TextBox
    Private WithEvents Caption19 As DataDynamics.ActiveReports.Label
    Private WithEvents LineNine As DataDynamics.ActiveReports.Line
    Private WithEvents Caption46 As DataDynamics.ActiveReports.Label
    Private WithEvents SixthRuleLine As DataDynamics.ActiveReports.Line
    Private WithEvents CaptionTwo As DataDynamics.ActiveReports.Label
    Private WithEvents CaptionFive As DataDynamics.ActiveReports.Label
    Private WithEvents DueDateLabel As DataDynamics.ActiveReports.Label
    Private WithEvents DueDateText As DataDynamics.ActiveReports.TextBox
    Private WithEvents LineSeven As DataDynamics.ActiveReports.Line
    Private WithEvents CaptionSeven As DataDynamics.ActiveReports.Label
    Private WithEvents CaptionNine As DataDynamics.ActiveReports.Label
    Private WithEvents LineTen As DataDynamics.ActiveReports.Line
    Private WithEvents CaptionEleven As DataDynamics.ActiveReports.Label
    Private WithEvents AuthorizedPicture As DataDynamics.ActiveReports.Picture
    Private WithEvents PayeePicture As DataDynamics.ActiveReports.Picture
    Private WithEvents CaptionFour As DataDynamics.ActiveReports.Label
    Private WithEvents ConditionText As DataDynamics.ActiveReports.TextBox

    ''' <summary>
    ''' Shared, so the value persists across every report instance for the life of the process
    ''' rather than resetting for each new report.
    ''' </summary>
    Private Shared _pageIndex As Integer

    Private Sub OnFetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        ' Trim turns the counter into a string and adding 1 converts it back to a number, so the
        ' counter steps up by one on each fetch.
        _currentPage = Trim(_currentPage) + 1

        ' The recordset is not moved here, so the same record's ID field is read on every fetch
        ' and acts as the row count. For example, with the counter starting at 0 and ID 3, fetches
        ' one to three set EOF False and the fourth sets it True, giving three rows.
        If _currentPage > Trim(Me.DataSource.Recordset.Fields("ID").Value) Then eArgs.EOF = True Else eArgs.EOF = False

    End Sub

    Private Sub OnReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        ' The first report started sets the index to 1, since a Shared Integer starts at 0. Each
        ' later start adds one, so the third report started sets it to 3.
        If _pageIndex < 1 Then _pageIndex = 1 Else _pageIndex = _pageIndex + 1

    End Sub
End Class
