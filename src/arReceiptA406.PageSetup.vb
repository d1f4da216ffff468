' Prepares the page and fields when the report starts. The ReportStart handler sets margins and
' portrait orientation, picks the paper size from TestAutDBClass.Use.PaperKind, then blanks a
' fixed set of text boxes and fills Textbox11 from FromRS.Use.ADRESS.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Partial Public Class arReceiptA406
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region "ActiveReport Designer generated code"

    Private Sub InitializeReport(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        ' Margins are in inches: 0.5 on the left and top, 0.3 on the right and bottom.
        Me.PageSettings.Margins.Left = 0.5
        Me.PageSettings.Margins.Right = 0.3
        Me.PageSettings.Margins.Top = 0.5
        Me.PageSettings.Margins.Bottom = 0.3

        Me.PageSettings.Orientation = PageOrientation.Portrait
        ' Only 0, 1 and 2 are handled; any other value matches no case and leaves the paper kind
        ' unchanged.
        Select Case TestAutDBClass.Use.PaperKind
            Case 0
                Me.PageSettings.PaperKind = Drawing.Printing.PaperKind.A4
            Case 1
                Me.PageSettings.PaperKind = Drawing.Printing.PaperKind.Legal
            Case 2
                Me.PageSettings.PaperKind = Drawing.Printing.PaperKind.Custom
                ' 8.27 by 11.69 inches is the A4 sheet size, given here as an explicit custom
                ' size.
                Me.PageSettings.PaperWidth = 8.27
                Me.PageSettings.PaperHeight = 11.69
        End Select

        Me.txtCustomerName.Text = ""
        Me.txtAddress1.Text = ""
        Me.txtAddress2.Text = ""
        Me.txtAddress3.Text = ""
        Me.txtAddressADMIN1.Text = ""
        Me.txtAddressADMIN2.Text = ""
        Me.txtAddressADMIN3.Text = ""
        Me.txtAddressADMIN4.Text = ""
        Me.txtAddressADMIN5.Text = ""
        Me.txtAddressADMIN6.Text = ""
        Me.txtCustomerName1.Text = ""
        Me.txtAddress11.Text = ""
        Me.txtAddress21.Text = ""
        Me.txtAddress31.Text = ""
        Me.txtAddressADMIN11.Text = ""
        Me.txtAddressADMIN21.Text = ""
        Me.txtAddressADMIN31.Text = ""
        Me.txtAddressADMIN41.Text = ""
        Me.txtAddressADMIN51.Text = ""
        Me.txtAddressADMIN61.Text = ""
        Me.Textbox220.Text = ""
        Me.Textbox221.Text = ""
        Me.Textbox222.Text = ""
        Me.Textbox223.Text = ""
        Me.Textbox224.Text = ""
        Me.Textbox225.Text = ""
        Me.Textbox226.Text = ""
        Me.Textbox227.Text = ""
        Me.Textbox228.Text = ""
        Me.Textbox10.Text = ""
        ' ADRESS is read once at report start, so a later change to it does not reach this box.
        Me.Textbox11.Text = FromRS.Use.ADRESS
    End Sub


#End Region

End Class
