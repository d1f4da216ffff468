' Defines part of a report: its layout controls and three handlers that drive fetching and page
' setup. FetchData stops the record stream once a running count passes a limit derived from the
' active document's settings. ReportStart adjusts an instance counter, and each PageStart
' reapplies margins, orientation and paper kind, then runs the same helper over a fixed set of
' text boxes. The step sizes, flag values and page measurements all come from
' Support.ResourceReader at fixed offsets. _fetchCount and _instanceCount are class fields, so
' their values persist across events.
Partial Public Class arInvBillA4
	Inherits DataDynamics.ActiveReports.ActiveReport

#Region "ActiveReports Designer generated code"
    ''' <summary>
    ''' The controls are declared WithEvents so handlers can bind to them. DateDueBox, BusinessBox,
    ''' ConditionBox and InvoiceDueDateBox are also passed to the helper in ConfigurePage, so
    ''' renaming one means updating that list as well.
    ''' </summary>
    Private WithEvents DateDueBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents Section7Line As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents GrandTotalLabel As DataDynamics.ActiveReports.Label
    Private WithEvents SumDiscountLabel As DataDynamics.ActiveReports.Label
    Private WithEvents BillingInfoLabel As DataDynamics.ActiveReports.Label
    Private WithEvents BillerNameLabel As DataDynamics.ActiveReports.Label
    Private WithEvents BusinessBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents CaptionLabel46 As DataDynamics.ActiveReports.Label
    Private WithEvents LineSeven As DataDynamics.ActiveReports.Line
    Private WithEvents LineNine As DataDynamics.ActiveReports.Line
    Private WithEvents ConditionBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents InvoiceDueDateLabel As DataDynamics.ActiveReports.Label
    Private WithEvents InvoiceDueDateBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents BillerPicture As DataDynamics.ActiveReports.Picture
    Private WithEvents PayeePicture As DataDynamics.ActiveReports.Picture
    Private WithEvents LabelFour As DataDynamics.ActiveReports.Label
    Private WithEvents PayeeNameLabel As DataDynamics.ActiveReports.Label
	Private WithEvents LabelFortyFive As DataDynamics.ActiveReports.Label
	Private WithEvents LabelFortyFour As DataDynamics.ActiveReports.Label
	Private WithEvents LineThirtySix As DataDynamics.ActiveReports.Line
	Private WithEvents LineThirtySeven As DataDynamics.ActiveReports.Line
	Private WithEvents LabelTwenty As DataDynamics.ActiveReports.Label
	Private WithEvents PrintDateReceiptLabel As DataDynamics.ActiveReports.Label
	Private WithEvents LabelFortyThree As DataDynamics.ActiveReports.Label
	Private WithEvents LabelThirtyThree As DataDynamics.ActiveReports.Label
    Private WithEvents LineSix As DataDynamics.ActiveReports.Line
    Private WithEvents LineFour As DataDynamics.ActiveReports.Line
#End Region

    ''' <summary>
    ''' The engine raises this once per record request, and _fetchCount grows across those calls.
    ''' The EOF flag set on e decides whether the engine asks for another record. Both the step size
    ''' and the two flag values come from fixed resource offsets.
    ''' </summary>
    Private Sub FetchData(sender As Object, e As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData
        _fetchCount = _fetchCount + Support.ResourceReader.ReadInt32(161888)
        ' The test is strictly greater-than: with a limit of 10 and a step of 1, the eleventh call
        ' is the first to take this branch.
        If _fetchCount > Support.RowCountReader.GetLimit(Support.ReportContext.ActiveDocument.Settings.RecordLimit) Then
            Support.FetchEofSetter.Invoke(e, Support.ResourceReader.ReadInt32(161892) <> 0)
        Else
            Support.FetchEofSetter.Invoke(e, Support.ResourceReader.ReadInt32(161896) <> 0)
        End If
    End Sub

    ''' <summary>
    ''' This runs once per report run at ReportStart and changes only _instanceCount, nothing
    ''' page-related.
    ''' </summary>
    Private Sub UpdatePageNumber(sender As Object, e As System.EventArgs) Handles Me.ReportStart
        ' The inner If turns the comparison into 1 or 0, which is then compared with a stored
        ' integer. When they match, the counter is overwritten with a stored value; otherwise a
        ' stored step is added to it.
        If If(_instanceCount < Support.ResourceReader.ReadInt32(161900), 1, 0) = Support.ResourceReader.ReadInt32(161904) Then
            _instanceCount = Support.ResourceReader.ReadInt32(161908)
        Else
            _instanceCount = _instanceCount + Support.ResourceReader.ReadInt32(161912)
        End If
    End Sub

    ''' <summary>
    ''' This runs at every PageStart, so these settings are reapplied on each page rather than once
    ''' per report.
    ''' </summary>
    Private Sub ConfigurePage(sender As Object, e As System.EventArgs) Handles Me.PageStart
        Dim settings As DataDynamics.ActiveReports.PageSettings = Support.PageSettingsGetter.Invoke(Me)
        ' Each margin is read as a Single and scaled by InstanceHolder108.Scale. It is then set on
        ' the margins object, which is read again from settings for every assignment.
        Support.LeftMarginSetter.Invoke(Support.PageMarginsReader.Invoke(settings), Support.InstanceHolder108.Scale(Support.ResourceReader.ReadSingle(161916)))
        Support.RightMarginSetter.Invoke(Support.PageMarginsReader.Invoke(settings), Support.InstanceHolder108.Scale(Support.ResourceReader.ReadSingle(161920)))
        Support.TopMarginSetter.Invoke(Support.PageMarginsReader.Invoke(settings), Support.InstanceHolder108.Scale(Support.ResourceReader.ReadSingle(161924)))
        Support.BottomMarginSetter.Invoke(Support.PageMarginsReader.Invoke(settings), Support.InstanceHolder108.Scale(Support.ResourceReader.ReadSingle(161928)))
        ' The orientation is stored as an integer and cast to the PageOrientation enum, so the
        ' stored value must be a valid member of that enum.
        Support.PageOrientationSetter.Invoke(settings, CType(Support.ResourceReader.ReadInt32(161932), DataDynamics.ActiveReports.Document.PageOrientation))
        ' Only results 0 and 1 set a paper kind; any other value leaves the page's existing paper
        ' kind unchanged.
        Select Case Support.ReceiptHolder.Invoke(Support.ReportContext.ActiveDocument.Settings.PaperSize)
            Case 0
                Support.PaperKindSetter.Invoke(settings, CType(Support.ResourceReader.ReadInt32(161936), System.Drawing.Printing.PaperKind))
            Case 1
                Support.PaperKindSetter.Invoke(settings, CType(Support.ResourceReader.ReadInt32(161940), System.Drawing.Printing.PaperKind))
        End Select
        settings = Support.PageSettingsHolder.PageSettings
        ' Every listed box gets the same helper call with the same argument at the start of each
        ' page. A box added to the layout that needs this per-page treatment must be added to this
        ' list.
        Support.ProtectedSelfHolder040.Invoke(ValueBox1, "")
        Support.ProtectedSelfHolder040.Invoke(ValueBox2, "")
        Support.ProtectedSelfHolder040.Invoke(ValueBox3, "")
        Support.ProtectedSelfHolder040.Invoke(ValueBox4, "")
        Support.ProtectedSelfHolder040.Invoke(ValueBox5, "")
        Support.ProtectedSelfHolder040.Invoke(ValueBox6, "")
        Support.ProtectedSelfHolder040.Invoke(BusinessBox, "")
        Support.ProtectedSelfHolder040.Invoke(ValueBox7, "")
        Support.ProtectedSelfHolder040.Invoke(ValueBox8, "")
        Support.ProtectedSelfHolder040.Invoke(ValueBox9, "")
        Support.ProtectedSelfHolder040.Invoke(ValueBox10, "")
        Support.ProtectedSelfHolder040.Invoke(ValueBox11, "")
        Support.ProtectedSelfHolder040.Invoke(DateDueBox, "")
        Support.ProtectedSelfHolder040.Invoke(ValueBox12, "")
        Support.ProtectedSelfHolder040.Invoke(ValueBox13, "")
        Support.ProtectedSelfHolder040.Invoke(ValueBox14, "")
        Support.ProtectedSelfHolder040.Invoke(ValueBox15, "")
        Support.ProtectedSelfHolder040.Invoke(InvoiceDueDateBox, "")
        Support.ProtectedSelfHolder040.Invoke(ValueBox16, "")
        Support.ProtectedSelfHolder040.Invoke(ValueBox17, "")
        Support.ProtectedSelfHolder040.Invoke(ValueBox18, "")
        Support.ProtectedSelfHolder040.Invoke(ValueBox19, "")
        Support.ProtectedSelfHolder040.Invoke(ValueBox20, "")
        Support.ProtectedSelfHolder040.Invoke(ValueBox21, "")
        Support.ProtectedSelfHolder040.Invoke(ValueBox22, "")
        Support.ProtectedSelfHolder040.Invoke(ConditionBox, "")
    End Sub
End Class
