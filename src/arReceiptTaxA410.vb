' Defines a report whose data loop is driven by a counter rather than a bound source. It also
' declares the layout controls it uses. On each FetchData call, _lineCount advances by a step read
' from Support.ConstantTable and is checked against _recordCount to decide the end-of-data flag.
' On each PageStart, the shared _reportKey is either reset or advanced by other table values, so
' its state carries across pages and across every instance.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Partial Public Class arReceiptTaxA410
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region "Declaración de variables"
    ''' <summary>
    ''' WithEvents lets any of these controls' events be handled through Handles clauses; each field
    ''' stays Nothing until a control is assigned to it.
    ''' </summary>
    Private WithEvents BarcodeControl As DataDynamics.ActiveReports.Barcode
    Private WithEvents ReportInfoControl As DataDynamics.ActiveReports.ReportInfo
    Private WithEvents LabelControl01 As DataDynamics.ActiveReports.Label
    Private WithEvents LabelControl02 As DataDynamics.ActiveReports.Label
    Private WithEvents LabelControl03 As DataDynamics.ActiveReports.Label
    Private WithEvents LineControl01 As DataDynamics.ActiveReports.Line
    Private WithEvents LabelControl04 As DataDynamics.ActiveReports.Label
    Private WithEvents LabelControl05 As DataDynamics.ActiveReports.Label
    Private WithEvents LabelControl06 As DataDynamics.ActiveReports.Label
    Private WithEvents LineControl02 As DataDynamics.ActiveReports.Line
    Private WithEvents LabelControl07 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBoxControl01 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LineControl03 As DataDynamics.ActiveReports.Line
    Private WithEvents PictureControl01 As DataDynamics.ActiveReports.Picture
    Private WithEvents PictureControl02 As DataDynamics.ActiveReports.Picture
    Private WithEvents LabelControl08 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBoxControl02 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBoxControl03 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ShapeControl As DataDynamics.ActiveReports.Shape
    Private WithEvents LabelControl09 As DataDynamics.ActiveReports.Label
    Private WithEvents LineControl04 As DataDynamics.ActiveReports.Line
    Private WithEvents LineControl05 As DataDynamics.ActiveReports.Line
    Private WithEvents LabelControl10 As DataDynamics.ActiveReports.Label
    Private WithEvents LabelControl11 As DataDynamics.ActiveReports.Label
    Private WithEvents LabelControl12 As DataDynamics.ActiveReports.Label
    Private WithEvents LineControl06 As DataDynamics.ActiveReports.Line
    Private WithEvents LineControl07 As DataDynamics.ActiveReports.Line
    Private WithEvents LineControl08 As DataDynamics.ActiveReports.Line
    Private WithEvents CrossSectionBoxControl As DataDynamics.ActiveReports.CrossSectionBox
    Private WithEvents LineControl09 As DataDynamics.ActiveReports.Line
    Private WithEvents TextBoxControl04 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LabelControl13 As DataDynamics.ActiveReports.Label
    Private WithEvents LabelControl14 As DataDynamics.ActiveReports.Label
    Private WithEvents LabelControl15 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBoxControl05 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBoxControl06 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LabelControl16 As DataDynamics.ActiveReports.Label
    Private WithEvents LabelControl17 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBoxControl07 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LineControl10 As DataDynamics.ActiveReports.Line
    Private WithEvents LabelControl18 As DataDynamics.ActiveReports.Label
    Private WithEvents LabelControl19 As DataDynamics.ActiveReports.Label
    Private WithEvents LabelControl20 As DataDynamics.ActiveReports.Label
    Private WithEvents LabelControl21 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBoxControl08 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBoxControl09 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LineControl11 As DataDynamics.ActiveReports.Line
#End Region

    ''' <summary>
    ''' ActiveReports raises FetchData before each record, and the report keeps fetching until EOF
    ''' is set true. With a step of 1 and a _recordCount of 3, for example, calls one to three take
    ''' the Else branch, and the fourth call (count 4) is the first to take the If branch.
    ''' </summary>
    Private Sub OnFetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        'Control del número de registros leídos
        _lineCount = _lineCount + Support.ConstantTable.ReadInt32(277148)
        ' The test is strictly greater, so a count equal to _recordCount still goes to the Else
        ' branch.
        If _lineCount > _recordCount Then
            ' Each EOF flag is a table value tested against zero, so any nonzero entry
            ' gives True and only zero gives False.
            Support.FetchEofSetter.Invoke(eArgs, Support.ConstantTable.ReadInt32(277152) <> 0)
        Else
            ' This branch also reads its flag from the table instead of passing a fixed False.
            Support.FetchEofSetter.Invoke(eArgs, Support.ConstantTable.ReadInt32(277156) <> 0)
        End If

    End Sub

    ''' <summary>
    ''' Shared, so the key is kept across every instance of this report in the process.
    ''' </summary>
    Private Shared _reportKey As Integer

    ''' <summary>
    ''' Runs at the start of every page, so the key changes once per rendered page.
    ''' </summary>
    Private Sub OnPageAdvance(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.PageStart
        ' The inner If turns the comparison into 1 or 0, and that number is matched against a
        ' table entry. If the limit entry were 10 and the match entry 1, a key of 5 would give 1
        ' and be reset.
        If If(_reportKey < Support.ConstantTable.ReadInt32(277160), 1, 0) = Support.ConstantTable.ReadInt32(277164) Then
            _reportKey = Support.ConstantTable.ReadInt32(277168)
        Else
            ' Because _reportKey is Shared, this increment builds on the value left by earlier
            ' pages and earlier report instances.
            _reportKey = _reportKey + Support.ConstantTable.ReadInt32(277172)
        End If

    End Sub
End Class
