' Defines the layout controls and event handlers for an ActiveReports receipt report. The
' FetchData handler advances a page counter and sets end-of-data once the counter passes
' _recordCount. Two ReportStart handlers run at report start. One steps a counter that is shared
' by every instance of the report. The other fetches the page settings, sets the margins,
' orientation and paper kind from the current document's paper size, presets the text boxes and
' fills the customer label.
Imports System.Drawing.Printing
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Partial Public Class arReceiptTaxA408
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' These are the report's drawing and text controls. They are declared WithEvents so a Handles
    ''' clause can attach to any of their events.
    ''' </summary>
    Private WithEvents TopBorderLine As CrossSectionLine
    Private WithEvents BottomBorderLine As CrossSectionLine
    Private WithEvents LeftBorderLine As CrossSectionLine
    Private WithEvents RightBorderLine As CrossSectionLine
    Private WithEvents MiddleLine As CrossSectionLine
    Private WithEvents TitleLabel As DataDynamics.ActiveReports.Label
    Private WithEvents AmountTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents HeaderLabel As DataDynamics.ActiveReports.Label
    Private WithEvents SeparatorLine As Line
    Private WithEvents ReceiptBarcode As Barcode
    Private WithEvents ReportInfo As ReportInfo
    Private WithEvents DateLabel As DataDynamics.ActiveReports.Label
    Private WithEvents NameLabel As DataDynamics.ActiveReports.Label
    Private WithEvents AddressLabel As DataDynamics.ActiveReports.Label
    Private WithEvents TaxIdTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents FooterLine As Line
    Private WithEvents DividerLine As Line
    Private WithEvents LogoPicture As Picture
    Private WithEvents CompanyLabel As DataDynamics.ActiveReports.Label
    Private WithEvents TotalTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents TaxTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents Box As Shape
    Private WithEvents SubtotalLabel As DataDynamics.ActiveReports.Label
    Private WithEvents ItemLabel As DataDynamics.ActiveReports.Label
    Private WithEvents CustomerLabel As DataDynamics.ActiveReports.Label
    Private WithEvents Frame As Shape
    Private WithEvents NumberLabel As DataDynamics.ActiveReports.Label
    Private WithEvents DescriptionLabel As DataDynamics.ActiveReports.Label
    Private WithEvents QuantityLabel As DataDynamics.ActiveReports.Label
    Private WithEvents PriceLabel As DataDynamics.ActiveReports.Label
    Private WithEvents ColumnLine As Line
    Private WithEvents ReceiptLabel As DataDynamics.ActiveReports.Label
    Private WithEvents TotalLabel As DataDynamics.ActiveReports.Label
    Private WithEvents TaxLabel As DataDynamics.ActiveReports.Label
    Private WithEvents ClosingLine As Line

#Region "User Region"

    ''' <summary>
    ''' FetchData fires once per record request. _pageNumber lives in the instance and is not reset
    ''' here, so each fetch adds the same table step to the running value. _recordCount is compared
    ''' against the advanced value, not the value from before the step.
    ''' </summary>
    Private Sub OnDetailFetch(sender As Object, eArgs As FetchEventArgs) Handles Me.FetchData
        _pageNumber = _pageNumber + Support.ConstantTable.GetValue(270088)

        ' Fetches past _recordCount take one EOF flag and the rest take the other; the flag
        ' is whether the table value is non-zero.
        If _pageNumber > _recordCount Then
            Support.FetchEofSetter.Invoke(eArgs, Support.ConstantTable.GetValue(270092) <> 0)
        Else
            Support.FetchEofSetter.Invoke(eArgs, Support.ConstantTable.GetValue(270096) <> 0)
        End If
    End Sub

    ''' <summary>
    ''' Shared, so the count is kept across every instance of this report in the process.
    ''' </summary>
    Private Shared _reportFlags As Integer

    Private Sub AdvanceReportFlags(sender As Object, e As EventArgs) Handles MyBase.ReportStart
        ' The inner If turns the comparison into 1 or 0, and that number is then tested against a
        ' table value. For example, if _reportFlags is below the 270100 value, the test compares 1
        ' with the 270104 value. A match resets the counter to the 270108 value; otherwise it
        ' grows by the 270112 value.
        If If(_reportFlags < Support.ConstantTable.GetValue(270100), 1, 0) = Support.ConstantTable.GetValue(270104) Then
            _reportFlags = Support.ConstantTable.GetValue(270108)
        Else
            _reportFlags = _reportFlags + Support.ConstantTable.GetValue(270112)
        End If
    End Sub

    Private Sub OnReportStart(sender As Object, e As EventArgs) Handles MyBase.ReportStart
        ' All the margin, orientation and paper setters below write to this one settings object,
        ' which belongs to the report itself.
        Dim layout As DataDynamics.ActiveReports.PageSettings = Support.PageSettingsGetter.Invoke(Me)
        ' Each call takes PageMarginsReader of the same layout object, so all four settings land on the
        ' layout fetched above.
        Support.LeftMarginSetter.Invoke(Support.PageMarginsReader.Invoke(layout), Support.InstanceHolder108.Convert(Support.ConstantTable.ReadSingle(270116)))
        ' Each margin value is read from the table as a Single and passed through
        ' InstanceHolder108.Convert before it is set, the same way as the left margin above.
        Support.RightMarginSetter.Invoke(Support.PageMarginsReader.Invoke(layout), Support.InstanceHolder108.Convert(Support.ConstantTable.ReadSingle(270120)))
        Support.TopMarginSetter.Invoke(Support.PageMarginsReader.Invoke(layout), Support.InstanceHolder108.Convert(Support.ConstantTable.ReadSingle(270124)))
        Support.BottomMarginSetter.Invoke(Support.PageMarginsReader.Invoke(layout), Support.InstanceHolder108.Convert(Support.ConstantTable.ReadSingle(270128)))
        ' Orientation is set before the paper kind, so the switch below changes only the paper.
        Support.PageOrientationSetter.Invoke(layout, Support.ConstantTable.GetValue(270132))

        ' The current document's PaperSize is mapped to a small code by ReceiptHolder. Codes 0, 1
        ' and 2 each pick a paper kind. Any other code leaves the paper kind as it was before this
        ' handler ran.
        Select Case Support.ReceiptHolder.Invoke(Support.ReportContext.ActiveDocument.Current.PaperSize)
            Case 0
                Support.PaperKindSetter.Invoke(layout, Support.ConstantTable.GetValue(270136))
            Case 1
                Support.PaperKindSetter.Invoke(layout, Support.ConstantTable.GetValue(270140))
            Case 2
                Support.PaperKindSetter.Invoke(layout, Support.ConstantTable.GetValue(270144))
                ' Only code 2 also sets an explicit height and width. These go through the same
                ' Single-and-Convert path as the margins.
                Support.PaperHeightSetter.Invoke(layout, Support.InstanceHolder108.Convert(Support.ConstantTable.ReadSingle(270148)))
                Support.PaperWidthSetter.Invoke(layout, Support.InstanceHolder108.Convert(Support.ConstantTable.ReadSingle(270152)))
        End Select

        layout = Support.PageSettingsHolder.PageSettings
        ' Every text box in this run gets the same literal. TotalTextBox, at the end, gets a
        ' StringTable2 entry instead, so it starts with fixed text while the others do not.
        Support.ProtectedSelfHolder040.Invoke(TextBox1, "")
        Support.ProtectedSelfHolder040.Invoke(TextBox2, "")
        Support.ProtectedSelfHolder040.Invoke(TextBox3, "")
        Support.ProtectedSelfHolder040.Invoke(TextBox4, "")
        Support.ProtectedSelfHolder040.Invoke(TextBox5, "")
        Support.ProtectedSelfHolder040.Invoke(TextBox6, "")
        Support.ProtectedSelfHolder040.Invoke(TextBox7, "")
        Support.ProtectedSelfHolder040.Invoke(TaxIdTextBox, "")
        Support.ProtectedSelfHolder040.Invoke(TextBox8, "")
        Support.ProtectedSelfHolder040.Invoke(TextBox9, "")
        Support.ProtectedSelfHolder040.Invoke(TextBox10, "")
        Support.ProtectedSelfHolder040.Invoke(TextBox11, "")
        Support.ProtectedSelfHolder040.Invoke(TextBox12, "")
        Support.ProtectedSelfHolder040.Invoke(TextBox13, "")
        Support.ProtectedSelfHolder040.Invoke(TextBox14, "")
        Support.ProtectedSelfHolder040.Invoke(TextBox15, "")
        Support.ProtectedSelfHolder040.Invoke(TextBox16, "")
        Support.ProtectedSelfHolder040.Invoke(TextBox17, "")
        Support.ProtectedSelfHolder040.Invoke(TaxTextBox, "")
        Support.ProtectedSelfHolder040.Invoke(TextBox18, "")
        Support.ProtectedSelfHolder040.Invoke(TextBox19, "")
        Support.ProtectedSelfHolder040.Invoke(TextBox20, "")
        Support.ProtectedSelfHolder040.Invoke(TextBox21, "")
        Support.ProtectedSelfHolder040.Invoke(TextBox22, "")
        Support.ProtectedSelfHolder040.Invoke(TextBox23, "")
        Support.ProtectedSelfHolder040.Invoke(TextBox24, "")
        Support.ProtectedSelfHolder040.Invoke(TextBox25, "")
        Support.ProtectedSelfHolder040.Invoke(TextBox26, "")
        Support.ProtectedSelfHolder040.Invoke(TextBox27, "")
        Support.ProtectedSelfHolder040.Invoke(TotalTextBox, Support.StringTable2.GetString(232))
        ' The customer name is passed through Holder045 and then SpaceTrimmer before it becomes
        ' the label text, so the label shows the trimmed result, not the raw field.
        Support.TextSetter.Invoke(CustomerLabel, Support.SpaceTrimmer.Invoke(Support.Holder045.Invoke(Support.ReportContext.ActiveDocument.Current.CustomerName)))
    End Sub

#End Region

End Class
