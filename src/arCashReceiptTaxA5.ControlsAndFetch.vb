' Declares the report's labels, text boxes, lines, pictures and check box as WithEvents fields,
' and handles two report events. On each FetchData call, _pageCount is advanced and compared with
' a limit read from the active document's settings, and the result picks the end-of-data flag for
' that fetch. ReportStart either resets or increments _instanceCount before any data is fetched.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Partial Public Class arCashReceiptTaxA5
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Every control is WithEvents, so handlers elsewhere in the class can attach to it with
    ''' Handles clauses.
    ''' </summary>
    Private WithEvents CrossSectionLine6 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents BankTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents BankReferenceTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line1 As DataDynamics.ActiveReports.Line
    Private WithEvents CustomerTaxIdLabel As DataDynamics.ActiveReports.Label
    Private WithEvents CustomerTaxIdTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line3 As DataDynamics.ActiveReports.Line
    Private WithEvents BusinessTaxIdLabel As DataDynamics.ActiveReports.Label
    Private WithEvents Line5 As DataDynamics.ActiveReports.Line
    Private WithEvents Label36 As DataDynamics.ActiveReports.Label
    Private WithEvents BankBranchTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents ChequeLine As DataDynamics.ActiveReports.Line
    Private WithEvents TransferLine As DataDynamics.ActiveReports.Line
    Private WithEvents Line8 As DataDynamics.ActiveReports.Line
    Private WithEvents CreditCardCheckBox As DataDynamics.ActiveReports.CheckBox
    Private WithEvents Line36 As DataDynamics.ActiveReports.Line
    Private WithEvents Label44 As DataDynamics.ActiveReports.Label
    Private WithEvents Line37 As DataDynamics.ActiveReports.Line
    Private WithEvents Label45 As DataDynamics.ActiveReports.Label
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents Line2 As DataDynamics.ActiveReports.Line
    Private WithEvents PrintDateReceiptLabel As DataDynamics.ActiveReports.Label
    Private WithEvents Line4 As DataDynamics.ActiveReports.Line
    Private WithEvents BusinessTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label192 As DataDynamics.ActiveReports.Label
    Private WithEvents Line9 As DataDynamics.ActiveReports.Line
    Private WithEvents Label46 As DataDynamics.ActiveReports.Label
    Private WithEvents Line6 As DataDynamics.ActiveReports.Line
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents DateDueLabel As DataDynamics.ActiveReports.Label
    Private WithEvents DateDueTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line7 As DataDynamics.ActiveReports.Line
    Private WithEvents Label7 As DataDynamics.ActiveReports.Label
    Private WithEvents Label9 As DataDynamics.ActiveReports.Label
    Private WithEvents Line10 As DataDynamics.ActiveReports.Line
    Private WithEvents Label112 As DataDynamics.ActiveReports.Label
    Private WithEvents AuthorizedPicture As DataDynamics.ActiveReports.Picture
    Private WithEvents PayeePicture As DataDynamics.ActiveReports.Picture
    Private WithEvents Label4 As DataDynamics.ActiveReports.Label
    Private WithEvents ConditionTextBox As DataDynamics.ActiveReports.TextBox

    ''' <summary>
    ''' The report engine raises this once per record request, so the data loop goes on until a call
    ''' sets the fetch's end-of-data flag.
    ''' </summary>
    Private Sub FetchData(ByVal sender As Object, ByVal e As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData
        ' The step is read from a stored integer, not a literal, so _pageCount's growth per fetch
        ' depends on that stored value.
        _pageCount = _pageCount + Support.ResourceReader.ReadInt32(157076)
        ' The limit is looked up again on every fetch, so a change to the active document's
        ' settings takes effect on the next call.
        If _pageCount > Support.RowCountReader.GetLimit(Support.ReportContext.ActiveDocument.Settings.Value) Then
            ' The flag is a stored integer turned into a Boolean by testing for nonzero.
            Support.FetchEofSetter.Invoke(e, Support.ResourceReader.ReadInt32(157080) <> 0)
        Else
            ' This uses the same setter as the other branch; only the stored integer that decides
            ' the flag differs.
            Support.FetchEofSetter.Invoke(e, Support.ResourceReader.ReadInt32(157084) <> 0)
        End If
    End Sub

    Private Sub OnReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        ' The inner If turns the comparison into 1 or 0, and that is matched against a stored
        ' integer, so the branch depends on both the count and that value.
        If If(_instanceCount < Support.ResourceReader.ReadInt32(157088), 1, 0) = Support.ResourceReader.ReadInt32(157092) Then
            _instanceCount = Support.ResourceReader.ReadInt32(157096)
        Else
            ' This keeps the existing count and adds a stored step, unlike the other branch, which
            ' overwrites it.
            _instanceCount = _instanceCount + Support.ResourceReader.ReadInt32(157100)
        End If
    End Sub
End Class
