' Declares the layout controls of the receipt report and handles two of its events: FetchData,
' which builds up a count in _intState and passes a Boolean to FetchEofSetter on each fetch, and
' PageStart, which either resets or steps _resourceKey. Every numeric constant in both handlers is
' read at run time from ResourceReader at a fixed offset, so their behaviour depends on what that
' resource holds. Neither handler reads the other's field, so the two paths share no state. Both
' fields keep their values between events.
Imports Support
Partial Public Class arReceiptA4
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region " "
    ''' <summary>
    ''' The WithEvents controls make up the report layout; WithEvents lets this class attach Handles
    ''' clauses to their events, and they are reached only through these private fields.
    ''' </summary>
    Private WithEvents TextBox01 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label01 As DataDynamics.ActiveReports.Label
    Private WithEvents Label02 As DataDynamics.ActiveReports.Label
    Private WithEvents Line01 As DataDynamics.ActiveReports.Line
    Private WithEvents Label03 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox02 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label04 As DataDynamics.ActiveReports.Label
    Private WithEvents Label05 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox03 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line02 As DataDynamics.ActiveReports.Line
    Private WithEvents TextBox04 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line03 As DataDynamics.ActiveReports.Line
    Private WithEvents Line04 As DataDynamics.ActiveReports.Line
    Private WithEvents Label06 As DataDynamics.ActiveReports.Label
    Private WithEvents Label07 As DataDynamics.ActiveReports.Label
    Private WithEvents Label08 As DataDynamics.ActiveReports.Label
    Private WithEvents Line05 As DataDynamics.ActiveReports.Line
    Private WithEvents Label09 As DataDynamics.ActiveReports.Label
    Private WithEvents Label10 As DataDynamics.ActiveReports.Label
    Private WithEvents Label11 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox05 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label12 As DataDynamics.ActiveReports.Label
    Private WithEvents Line06 As DataDynamics.ActiveReports.Line
    Private WithEvents Label13 As DataDynamics.ActiveReports.Label
    Private WithEvents Label14 As DataDynamics.ActiveReports.Label
    Private WithEvents CheckBox01 As DataDynamics.ActiveReports.CheckBox
    Private WithEvents CheckBox02 As DataDynamics.ActiveReports.CheckBox
    Private WithEvents CheckBox03 As DataDynamics.ActiveReports.CheckBox
    Private WithEvents Label15 As DataDynamics.ActiveReports.Label
    Private WithEvents CrossSectionLine01 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossSectionLine02 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossSectionLine03 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossSectionLine04 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossSectionLine05 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossSectionLine06 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents TextBox06 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox07 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line07 As DataDynamics.ActiveReports.Line
    Private WithEvents Label16 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox08 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line08 As DataDynamics.ActiveReports.Line
    Private WithEvents Label17 As DataDynamics.ActiveReports.Label
    Private WithEvents Line09 As DataDynamics.ActiveReports.Line
    Private WithEvents Label18 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox09 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line10 As DataDynamics.ActiveReports.Line
    Private WithEvents Line11 As DataDynamics.ActiveReports.Line
    Private WithEvents Barcode01 As DataDynamics.ActiveReports.Barcode
    Private WithEvents ReportInfo01 As DataDynamics.ActiveReports.ReportInfo
    Private WithEvents Line12 As DataDynamics.ActiveReports.Line
    Private WithEvents TextBox10 As DataDynamics.ActiveReports.TextBox
    Private WithEvents CheckBox04 As DataDynamics.ActiveReports.CheckBox
    Private WithEvents Picture01 As DataDynamics.ActiveReports.Picture
    Private WithEvents Label19 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox11 As DataDynamics.ActiveReports.TextBox

#End Region

    ''' <summary>
    ''' Runs each time the report raises FetchData. Each result comes from _intState, which keeps
    ''' its value across calls, compared with a limit taken from the active document.
    ''' </summary>
    Private Sub OnFetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        ' The step is read from the resource again on every call rather than cached. After n
        ' fetches _intState has moved by n times that value from where it started.
        _intState += ResourceReader.ReadInt32(181676)
        ' The limit comes from the active document's NoOfLinesGrid setting through
        ' RowCountReader.GetLimit. The test is strict, so a count equal to the limit still takes
        ' the Else branch.
        If _intState > RowCountReader.GetLimit(ReportContext.ActiveDocument.sysDoc.NoOfLinesGrid) Then
            ' Both branches pass eArgs to the same setter; only the resource offset differs, and
            ' the Boolean is True whenever the value read there is nonzero.
            FetchEofSetter.Invoke(eArgs, ResourceReader.ReadInt32(181680) <> 0)
        Else
            FetchEofSetter.Invoke(eArgs, ResourceReader.ReadInt32(181684) <> 0)
        End If
    End Sub

    ''' <summary>
    ''' Runs at the start of each page and either resets _resourceKey or steps it by a resource
    ''' value.
    ''' </summary>
    Private Sub AdvancePageCounter(ByVal sender As Object, ByVal e As EventArgs) Handles Me.PageStart
        ' The inner If turns the comparison into 1 or 0. For example, a _resourceKey of 3 against
        ' a bound of 5 gives 1, and 7 against 5 gives 0. That number is then matched against a
        ' second resource value to choose between reset and step.
        If If(_resourceKey < ResourceReader.ReadInt32(181688), 1, 0) = ResourceReader.ReadInt32(181692) Then
            ' Reset overwrites any steps made on earlier pages.
            _resourceKey = ResourceReader.ReadInt32(181696)
        Else
            ' Step applies when the 1 or 0 differs from the second resource value.
            _resourceKey += ResourceReader.ReadInt32(181700)
        End If
    End Sub

End Class
