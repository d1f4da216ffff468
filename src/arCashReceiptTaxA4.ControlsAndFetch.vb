' Declares the layout controls of a cash receipt report built on ActiveReports and drives its
' unbound data loop. Each FetchData event advances the class-level counter _cashReceiptId by a
' step read through Support.ResourceReader. It then compares the counter with a limit that
' Support.RowCountReader derives from the ReceiptData rows of the active document. The branch
' taken decides the EOF value handed to Support.FetchEofSetter, so the counter's state between
' calls governs how many detail records the report prints.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Partial Public Class arCashReceiptTaxA4
    Inherits ActiveReport

#Region "Report Detail Controls"

    ''' <summary>
    ''' Declared WithEvents so that handlers in this class can bind to each control's events with
    ''' Handles clauses. The fields only hold references, and nothing here sets their properties.
    ''' </summary>
    Private WithEvents Label01 As DataDynamics.ActiveReports.Label
    Private WithEvents Label02 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox01 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox02 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line01 As DataDynamics.ActiveReports.Line
    Private WithEvents Label03 As DataDynamics.ActiveReports.Label
    Private WithEvents Label04 As DataDynamics.ActiveReports.Label
    Private WithEvents Line02 As DataDynamics.ActiveReports.Line
    Private WithEvents Label05 As DataDynamics.ActiveReports.Label
    Private WithEvents Label06 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox03 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line03 As DataDynamics.ActiveReports.Line
    Private WithEvents Label07 As DataDynamics.ActiveReports.Label
    Private WithEvents Label08 As DataDynamics.ActiveReports.Label
    Private WithEvents CheckBox01 As DataDynamics.ActiveReports.CheckBox
    Private WithEvents CheckBox02 As DataDynamics.ActiveReports.CheckBox
    Private WithEvents CheckBox03 As DataDynamics.ActiveReports.CheckBox
    Private WithEvents Label09 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' CrossSectionLine controls in ActiveReports draw one line from a header section through to
    ''' its matching footer, so these stretch with the detail rows printed between them.
    ''' </summary>
    Private WithEvents CrossSectionLine01 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossSectionLine02 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossSectionLine03 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossSectionLine04 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossSectionLine05 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossSectionLine06 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents TextBox04 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox05 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line04 As DataDynamics.ActiveReports.Line
    Private WithEvents Label10 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox06 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line05 As DataDynamics.ActiveReports.Line
    Private WithEvents Label11 As DataDynamics.ActiveReports.Label
    Private WithEvents Line06 As DataDynamics.ActiveReports.Line
    Private WithEvents Label12 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox07 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line07 As DataDynamics.ActiveReports.Line
    Private WithEvents Line08 As DataDynamics.ActiveReports.Line
    Private WithEvents Barcode01 As DataDynamics.ActiveReports.Barcode
    ''' <summary>
    ''' ReportInfo is the ActiveReports control for run-time values such as page numbers or print
    ''' date, which the engine fills in rather than the data.
    ''' </summary>
    Private WithEvents ReportInfo01 As DataDynamics.ActiveReports.ReportInfo
    Private WithEvents Line09 As DataDynamics.ActiveReports.Line
    Private WithEvents Label13 As DataDynamics.ActiveReports.Label
    Private WithEvents Label14 As DataDynamics.ActiveReports.Label
    Private WithEvents Label15 As DataDynamics.ActiveReports.Label
    Private WithEvents Label16 As DataDynamics.ActiveReports.Label
    Private WithEvents Line10 As DataDynamics.ActiveReports.Line
    Private WithEvents Label17 As DataDynamics.ActiveReports.Label
    Private WithEvents Line11 As DataDynamics.ActiveReports.Line
    Private WithEvents Label18 As DataDynamics.ActiveReports.Label
    Private WithEvents Label19 As DataDynamics.ActiveReports.Label
    Private WithEvents Label20 As DataDynamics.ActiveReports.Label
    Private WithEvents Line12 As DataDynamics.ActiveReports.Line
    Private WithEvents Label21 As DataDynamics.ActiveReports.Label
    Private WithEvents Label22 As DataDynamics.ActiveReports.Label
    Private WithEvents Label23 As DataDynamics.ActiveReports.Label
    Private WithEvents Line13 As DataDynamics.ActiveReports.Line
    Private WithEvents Line14 As DataDynamics.ActiveReports.Line
    Private WithEvents TextBox08 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line15 As DataDynamics.ActiveReports.Line
    Private WithEvents CheckBox04 As DataDynamics.ActiveReports.CheckBox
    Private WithEvents Line16 As DataDynamics.ActiveReports.Line
    Private WithEvents Picture01 As DataDynamics.ActiveReports.Picture
    Private WithEvents Picture02 As DataDynamics.ActiveReports.Picture

#End Region

    ''' <summary>
    ''' ActiveReports raises FetchData once for each record it asks for in unbound mode. The EOF
    ''' flag set on eArgs tells the engine whether another record exists or the run ends. Nothing
    ''' here resets _cashReceiptId, so its value carries over from one call to the next.
    ''' </summary>
    Private Sub OnFetchData(ByVal sender As Object, ByVal eArgs As ActiveReport.FetchEventArgs) Handles Me.FetchData
        _cashReceiptId = _cashReceiptId + Support.ResourceReader.ReadInt32(153576)
        ' The comparison is strictly greater-than, so a counter exactly equal to the limit still
        ' takes the Else branch. For example, with a limit of 3, counter values up to 3 go to the
        ' Else branch and a value of 4 goes to the first branch.
        If _cashReceiptId > Support.RowCountReader.GetLimit(Support.ReportContext.ActiveDocument.ReceiptData.Rows) Then
            ' The flag comes from testing a resource integer against zero: any nonzero value gives
            ' True, and zero gives False.
            Support.FetchEofSetter.Invoke(eArgs, Support.ResourceReader.ReadInt32(153580) <> 0)
        Else
            ' Applies the same zero test to a different resource offset, so each branch's EOF
            ' outcome is read on its own.
            Support.FetchEofSetter.Invoke(eArgs, Support.ResourceReader.ReadInt32(153584) <> 0)
        End If
    End Sub

End Class
