' Sets up and drives an ActiveReports receipt layout through three event handlers. ReportStart
' fixes margins, orientation and, for one printer bin, paper size; it then passes a list of text
' boxes an empty string and configures four controls on the active document's margin form.
' FetchData advances the _pageIndex counter on each record and tests it against a limit taken from
' the invoice item grid. Detail.Format advances or resets _instanceCount each time the detail
' section is formatted. Every numeric constant comes from ResourceReader by offset, and
' ReportContext.ActiveDocument supplies the grid, the printer settings and the margin form.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports Support

Partial Public Class arReceiptForm6Layer
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region " ActiveReports Designer generated code "

    ''' <summary>
    ''' ReportStart hands most of these text boxes to ProtectedSelfHolder040 with an empty string
    ''' before any record is fetched.
    ''' </summary>
    Private WithEvents ReceiptTextBox01 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox02 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptPicture01 As DataDynamics.ActiveReports.Picture
    Private WithEvents ReceiptTextBox03 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox04 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox05 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox06 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox07 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox08 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox09 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox10 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox11 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox12 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox13 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox14 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox15 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox16 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox17 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox18 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox19 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel01 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel02 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel03 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptPicture02 As DataDynamics.ActiveReports.Picture
    Private WithEvents ReceiptTextBox20 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptPicture03 As DataDynamics.ActiveReports.Picture
    Private WithEvents ReceiptTextBox21 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox22 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox23 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox24 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox25 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox26 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox27 As DataDynamics.ActiveReports.TextBox

#End Region

    ''' <summary>
    ''' ActiveReports raises this handler once per record request, so its only output is the
    ''' end-of-data flag that it sets on eArgs.
    ''' </summary>
    Private Sub FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData
        ' _pageIndex is a field, so its value carries over between fetches. Each call adds the
        ' stored step before the comparison below.
        _pageIndex = _pageIndex + ResourceReader.ReadInt32(222784)
        ' The limit is re-read from the invoice window's item grid on every fetch, so the cut-off
        ' follows however many rows it holds at that moment. The test is strictly greater-than, so a
        ' fetch whose count equals the limit still takes the second branch.
        If _pageIndex > RowCountReader.GetLimit(ReportContext.ActiveDocument.InvoiceDetail._dataGridView) Then
            ' Each branch converts a stored integer with CBool, which turns zero into False and
            ' any other value into True. The stored values therefore decide which branch ends the
            ' data.
            FetchEofSetter.Invoke(eArgs, CBool(ResourceReader.ReadInt32(222788)))
        Else
            FetchEofSetter.Invoke(eArgs, CBool(ResourceReader.ReadInt32(222792)))
        End If
    End Sub

    ''' <summary>
    ''' This handler runs every time the detail section is formatted. _instanceCount therefore
    ''' changes once per rendered detail band, independently of _pageIndex.
    ''' </summary>
    Private Sub ToggleAlternateRow(ByVal sender As Object, ByVal eArgs As System.EventArgs) Handles Detail.Format
        ' The inner If turns the comparison into a flag: 1 when the counter is below the stored
        ' threshold, otherwise 0. That flag is then matched against another stored integer, and a
        ' match resets the counter.
        If If(_instanceCount < ResourceReader.ReadInt32(222796), 1, 0) = ResourceReader.ReadInt32(222800) Then
            _instanceCount = ResourceReader.ReadInt32(222804)
        Else
            ' When there is no match, the counter steps up by the stored increment.
            _instanceCount = _instanceCount + ResourceReader.ReadInt32(222808)
        End If
    End Sub

    ''' <summary>
    ''' ReportStart fires before the first FetchData, so page geometry is fixed before any record is
    ''' laid out.
    ''' </summary>
    Private Sub InitializePageAndClearFields(ByVal sender As Object, ByVal eArgs As System.EventArgs) Handles Me.ReportStart
        'LAYOUT DECLARAIONS-START
        Dim settings As DataDynamics.ActiveReports.PageSettings = PageSettingsGetter.Invoke(Me)
        LeftMarginSetter.Invoke(PageMarginsReader.Invoke(settings), InstanceHolder108.ConvertUnits(ResourceReader.ReadSingle(222812)))
        RightMarginSetter.Invoke(PageMarginsReader.Invoke(settings), InstanceHolder108.ConvertUnits(ResourceReader.ReadSingle(222816)))
        ' The top margin is a stored base value plus AppFlags.HeightAdjustment divided by a stored
        ' double. Each part goes through ConvertUnits separately, so a larger adjustment pushes
        ' the content further down.
        TopMarginSetter.Invoke(PageMarginsReader.Invoke(settings), InstanceHolder108.ConvertUnits(ResourceReader.ReadSingle(222820)) + InstanceHolder108.ConvertUnits(CSng(AppFlags.HeightAdjustment / ResourceReader.ReadDouble(222824))))
        BottomMarginSetter.Invoke(PageMarginsReader.Invoke(settings), InstanceHolder108.ConvertUnits(ResourceReader.ReadSingle(222832)))
        Support.PageOrientationSetter.Invoke(settings, CType(ResourceReader.ReadInt32(222836), PageOrientation))
        Dim printerBin As Integer = ReceiptHolder.Invoke(ReportContext.ActiveDocument.Settings.PrinterBin)
        ' Paper kind and size are overridden only when the document's printer bin maps to the
        ' stored value. For any other bin, the page keeps the paper settings it already had.
        If printerBin = ResourceReader.ReadInt32(222840) Then
            PaperKindSetter.Invoke(settings, CType(ResourceReader.ReadInt32(222844), System.Drawing.Printing.PaperKind))
            PaperHeightSetter.Invoke(settings, InstanceHolder108.ConvertUnits(ResourceReader.ReadSingle(222848)))
            PaperWidthSetter.Invoke(settings, InstanceHolder108.ConvertUnits(ResourceReader.ReadSingle(222852)))
        End If
        ProtectedSelfHolder040.Invoke(ReceiptTextBox24, "")
        ProtectedSelfHolder040.Invoke(ReceiptTextBox22, "")
        ProtectedSelfHolder040.Invoke(ReceiptTextBox27, "")
        ProtectedSelfHolder040.Invoke(ReceiptTextBox26, "")
        ProtectedSelfHolder040.Invoke(ReceiptTextBox25, "")
        ProtectedSelfHolder040.Invoke(ReceiptTextBox23, "")
        ProtectedSelfHolder040.Invoke(ReceiptTextBox17, "")
        ProtectedSelfHolder040.Invoke(ReceiptTextBox19, "")
        ProtectedSelfHolder040.Invoke(ReceiptTextBox02, "")
        ProtectedSelfHolder040.Invoke(ReceiptTextBox20, "")
        ProtectedSelfHolder040.Invoke(ReceiptTextBox14, "")
        ProtectedSelfHolder040.Invoke(ReceiptTextBox09, "")
        ProtectedSelfHolder040.Invoke(ReceiptTextBox11, "")
        ProtectedSelfHolder040.Invoke(ReceiptTextBox15, "")
        ProtectedSelfHolder040.Invoke(ReceiptTextBox16, "")
        ProtectedSelfHolder040.Invoke(ReceiptTextBox12, "")
        ProtectedSelfHolder040.Invoke(ReceiptTextBox13, "")
        ProtectedSelfHolder040.Invoke(ReceiptTextBox01, "")
        ProtectedSelfHolder040.Invoke(ReceiptTextBox06, "")
        ProtectedSelfHolder040.Invoke(ReceiptTextBox07, "")
        ProtectedSelfHolder040.Invoke(ReceiptTextBox08, "")
        ProtectedSelfHolder040.Invoke(ReceiptTextBox05, "")
        ProtectedSelfHolder040.Invoke(ReceiptTextBox04, "")
        ProtectedSelfHolder040.Invoke(ReceiptTextBox03, "")
        ProtectedSelfHolder040.Invoke(ReceiptTextBox13, "")
        ProtectedSelfHolder040.Invoke(ReceiptTextBox21, "")
        Dim marginForm As frmSetMargin = ReportContext.ActiveDocument.frmSetMargin
        ' Each of the four margin-form controls receives a Boolean decoded from its own stored
        ' integer.
        Holder029.Invoke(marginForm.MarginControl1, CBool(ResourceReader.ReadInt32(222856)))
        Holder029.Invoke(marginForm.MarginControl2, CBool(ResourceReader.ReadInt32(222860)))
        Holder029.Invoke(marginForm.MarginControl3, CBool(ResourceReader.ReadInt32(222864)))
        Holder029.Invoke(marginForm.MarginControl4, CBool(ResourceReader.ReadInt32(222868)))
        'LAYOUT DECLARAIONS-END
    End Sub
End Class
