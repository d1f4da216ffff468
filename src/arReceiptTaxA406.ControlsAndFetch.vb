' Declares the receipt report's layout controls and runs its record loop. ActiveReports raises
' ReportStart before any FetchData, so the shared _reportKey is updated once per run before
' records are read. Each FetchData call then advances _invoiceNumber and sets EOF by comparing it
' with _sourceIndex, so the report keeps printing records until the counter passes that bound.
Partial Public Class arReceiptTaxA406
    Inherits DataDynamics.ActiveReports.ActiveReport
    ''' <summary>
    ''' Declaring these layout controls WithEvents lets methods bind to their events through Handles
    ''' clauses.
    ''' </summary>
    Private WithEvents SectionLine1 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents SectionLine2 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents SectionLine3 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents SectionLine4 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents SectionLine5 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox1 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents Line1 As DataDynamics.ActiveReports.Line
    Private WithEvents Barcode1 As DataDynamics.ActiveReports.Barcode
    Private WithEvents ReportInfo1 As DataDynamics.ActiveReports.ReportInfo
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents Label4 As DataDynamics.ActiveReports.Label
    Private WithEvents Line2 As DataDynamics.ActiveReports.Line
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents Label6 As DataDynamics.ActiveReports.Label
    Private WithEvents Label7 As DataDynamics.ActiveReports.Label
    Private WithEvents Line3 As DataDynamics.ActiveReports.Line
    Private WithEvents Label8 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox2 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line4 As DataDynamics.ActiveReports.Line
    Private WithEvents Line5 As DataDynamics.ActiveReports.Line
    Private WithEvents Picture1 As DataDynamics.ActiveReports.Picture
    Private WithEvents Picture2 As DataDynamics.ActiveReports.Picture
    Private WithEvents Label9 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox3 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox4 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Shape1 As DataDynamics.ActiveReports.Shape
    Private WithEvents Shape2 As DataDynamics.ActiveReports.Shape
    Private WithEvents Label10 As DataDynamics.ActiveReports.Label
    Private WithEvents Label11 As DataDynamics.ActiveReports.Label
    Private WithEvents Label12 As DataDynamics.ActiveReports.Label
    Private WithEvents Shape3 As DataDynamics.ActiveReports.Shape
    Private WithEvents Label13 As DataDynamics.ActiveReports.Label
    Private WithEvents Label14 As DataDynamics.ActiveReports.Label
    Private WithEvents Label15 As DataDynamics.ActiveReports.Label
    Private WithEvents Label16 As DataDynamics.ActiveReports.Label
    Private WithEvents Line6 As DataDynamics.ActiveReports.Line
    Private WithEvents Label17 As DataDynamics.ActiveReports.Label
    Private WithEvents Label18 As DataDynamics.ActiveReports.Label
    Private WithEvents Label19 As DataDynamics.ActiveReports.Label
    Private WithEvents Label20 As DataDynamics.ActiveReports.Label
    Private WithEvents Line7 As DataDynamics.ActiveReports.Line
    Private WithEvents Line8 As DataDynamics.ActiveReports.Line
    Private WithEvents Label21 As DataDynamics.ActiveReports.Label
    Private WithEvents Label22 As DataDynamics.ActiveReports.Label

    ''' <summary>
    ''' ActiveReports calls this once per record and keeps calling while EOF stays False. The
    ''' counter is stepped by a table-read amount before the test, so the comparison sees the new
    ''' value. For example, with _sourceIndex at 3, the counter reaching 4 takes the first branch.
    ''' </summary>
    Private Sub OnFetchData(ByVal sender As Object, ByVal e As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        _invoiceNumber = _invoiceNumber + Support.ConstantTable.ReadInt32(263844)
        If _invoiceNumber > _sourceIndex Then
            ' EOF is set through a delegate rather than by assignment, and the flag is True
            ' exactly when the table entry read here is nonzero.
            Support.FetchEofSetter.Invoke(e, Support.ConstantTable.ReadInt32(263848) <> 0)
        Else
            ' Once the counter exceeds the bound, the entry read above decides EOF; until then,
            ' this entry does.
            Support.FetchEofSetter.Invoke(e, Support.ConstantTable.ReadInt32(263852) <> 0)
        End If
    End Sub

    ''' <summary>
    ''' Shared, so the key is kept across every instance of this report in the process.
    ''' </summary>
    Private Shared _reportKey As Integer

    ''' <summary>
    ''' Runs at report start, before any FetchData call, so a new report run begins with the updated
    ''' key.
    ''' </summary>
    Private Sub ToggleSection(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        ' The inner If turns the comparison into 1 or 0, and that digit is matched against another
        ' table entry. That entry decides which branch handles keys below the limit.
        If If(_reportKey < Support.ConstantTable.ReadInt32(263856), 1, 0) = Support.ConstantTable.ReadInt32(263860) Then
            ' Resets the key to a fixed table value instead of accumulating.
            _reportKey = Support.ConstantTable.ReadInt32(263864)
        Else
            ' Otherwise the key keeps accumulating across report runs, because the field is
            ' shared.
            _reportKey = _reportKey + Support.ConstantTable.ReadInt32(263868)
        End If
    End Sub
End Class
