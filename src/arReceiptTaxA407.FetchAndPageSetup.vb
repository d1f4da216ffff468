' Prepares this receipt report for printing. At report start, one handler steps a shared flag, and
' another sets margins, orientation and paper from the constant table, blanks the data text boxes
' and fills the condition and print-by labels. FetchData then produces detail rows by stepping a
' page counter by six until it passes the page limit.
Imports [Integer] = System.Int32
Imports Support
Partial Public Class arReceiptTaxA407
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' These four text boxes are cleared at report start along with the numbered TextField
    ''' controls.
    ''' </summary>
    Private WithEvents NetDiscountTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReferenceDocTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents ConditionTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents InvoiceIdTextBox As DataDynamics.ActiveReports.TextBox

    ''' <summary>
    ''' Because it is Shared, this value carries over between every instance of the report, and
    ''' UpdateToggle changes it once per report start.
    ''' </summary>
    Private Shared _defaultFlags As [Integer]

    ''' <summary>
    ''' Setting EOF to False supplies another detail row. For example, a counter of 0 with a limit
    ''' of 12 gives 6 and then 12, which is two rows, and then 18 exceeds the limit and ends the
    ''' data.
    ''' </summary>
    Private Sub FetchData(ByVal sender As Object, ByVal e As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData

        _pageCounter += 6
        If _pageCounter > _pageLimit Then
            e.EOF = True
        Else
            e.EOF = False
        End If

    End Sub

    Private Sub UpdateToggle(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        ' The comparison becomes 1 or 0 and is matched against a table value. On a match the flag
        ' is reset to a table value; otherwise it is advanced by another one.
        If If(_defaultFlags < Support.ConstantTable.ReadInt32(266988), 1, 0) = Support.ConstantTable.ReadInt32(266992) Then
            _defaultFlags = Support.ConstantTable.ReadInt32(266996)
        Else
            _defaultFlags += Support.ConstantTable.ReadInt32(267000)
        End If
    End Sub

    Private Sub ConfigurePageSettings(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Dim oSetting As DataDynamics.ActiveReports.PageSettings = Me.PageSettings
        ' Margins are read in centimetres and converted to inches.
        oSetting.Margins.Top = DataDynamics.ActiveReports.ActiveReport.CmToInch(Support.ConstantTable.ReadSingle(267004))
        oSetting.Margins.Bottom = DataDynamics.ActiveReports.ActiveReport.CmToInch(Support.ConstantTable.ReadSingle(267008))
        oSetting.Margins.Left = DataDynamics.ActiveReports.ActiveReport.CmToInch(Support.ConstantTable.ReadSingle(267012))
        oSetting.Margins.Right = DataDynamics.ActiveReports.ActiveReport.CmToInch(Support.ConstantTable.ReadSingle(267016))
        oSetting.Orientation = CType(Support.ConstantTable.ReadInt32(267020), DataDynamics.ActiveReports.Document.PageOrientation)
        ' Only the three listed page types change PaperKind; any other type keeps the existing
        ' paper setting.
        Select Case Configurations.Paper.getPageType
            Case constPageSize.A4General
                oSetting.PaperKind = CType(Support.ConstantTable.ReadInt32(267024), System.Drawing.Printing.PaperKind)
            Case constPageSize.A5Size
                oSetting.PaperKind = CType(Support.ConstantTable.ReadInt32(267028), System.Drawing.Printing.PaperKind)
            ' POS paper also gets an explicit width and height, converted from centimetres.
            Case constPageSize.POSSize
                oSetting.PaperKind = CType(Support.ConstantTable.ReadInt32(267032), System.Drawing.Printing.PaperKind)
                oSetting.PaperWidth = DataDynamics.ActiveReports.ActiveReport.CmToInch(Support.ConstantTable.ReadSingle(267036))
                oSetting.PaperHeight = DataDynamics.ActiveReports.ActiveReport.CmToInch(Support.ConstantTable.ReadSingle(267040))
        End Select
        oSetting = Support.PageSettingsHolder.PageSettings

        ' Every data field starts empty, so any design-time text is removed before rows print.
        SetControlText(TextField01, "")
        SetControlText(TextField02, "")
        SetControlText(TextField03, "")
        SetControlText(NetDiscountTextBox, "")
        SetControlText(TextField04, "")
        SetControlText(TextField05, "")
        SetControlText(TextField06, "")
        SetControlText(ReferenceDocTextBox, "")
        SetControlText(TextField07, "")
        SetControlText(TextField08, "")
        SetControlText(TextField09, "")
        SetControlText(TextField10, "")
        SetControlText(TextField11, "")
        SetControlText(TextField12, "")
        SetControlText(TextField13, "")
        SetControlText(TextField14, "")
        SetControlText(TextField15, "")
        SetControlText(TextField16, "")
        SetControlText(InvoiceIdTextBox, "")
        SetControlText(TextField17, "")
        SetControlText(TextField18, "")
        SetControlText(TextField19, "")
        SetControlText(TextField20, "")
        SetControlText(TextField21, "")
        SetControlText(TextField22, "")
        SetControlText(TextField23, "")
        SetControlText(TextField24, "")
        SetControlText(TextField25, "")
        SetControlText(TextField26, "")
        ' Only the condition box gets fixed text, taken from the string table.
        SetControlText(ConditionTextBox, Support.StringTable2.GetString(232))
        PrintByTextBox.Text = Configurations.Paper.PrintBy
    End Sub

End Class
