' Sets up and drives an ActiveReports receipt layout whose numbers all come from
' Support.ConstantTable lookups by offset. At report start it applies margins, orientation and,
' for one paper choice, a custom paper size. It also blanks most detail text boxes and sets four
' margin controls on frmSetMargin. While the report runs, FetchData advances the class field
' _recordIndex and ends the data against a limit from the print options form. Each Detail format
' steps or resets the class field _instanceCount.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Partial Public Class arReceiptForm5Layer
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Controls of the layout, declared WithEvents so handlers can bind to them. ReportStart blanks
    ''' most of the text boxes but not DetailTextBox09, 21 or 28.
    ''' </summary>
    Private WithEvents DetailTextBox01 As DataDynamics.ActiveReports.TextBox
    Private WithEvents DetailTextBox02 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ImagePicture01 As DataDynamics.ActiveReports.Picture
    Private WithEvents DetailTextBox03 As DataDynamics.ActiveReports.TextBox
    Private WithEvents DetailTextBox04 As DataDynamics.ActiveReports.TextBox
    Private WithEvents DetailTextBox05 As DataDynamics.ActiveReports.TextBox
    Private WithEvents DetailTextBox06 As DataDynamics.ActiveReports.TextBox
    Private WithEvents DetailTextBox07 As DataDynamics.ActiveReports.TextBox
    Private WithEvents DetailTextBox08 As DataDynamics.ActiveReports.TextBox
    Private WithEvents DetailTextBox09 As DataDynamics.ActiveReports.TextBox
    Private WithEvents DetailTextBox10 As DataDynamics.ActiveReports.TextBox
    Private WithEvents DetailTextBox11 As DataDynamics.ActiveReports.TextBox
    Private WithEvents DetailTextBox12 As DataDynamics.ActiveReports.TextBox
    Private WithEvents DetailTextBox13 As DataDynamics.ActiveReports.TextBox
    Private WithEvents DetailTextBox14 As DataDynamics.ActiveReports.TextBox
    Private WithEvents DetailTextBox15 As DataDynamics.ActiveReports.TextBox
    Private WithEvents DetailTextBox16 As DataDynamics.ActiveReports.TextBox
    Private WithEvents DetailTextBox17 As DataDynamics.ActiveReports.TextBox
    Private WithEvents DetailTextBox18 As DataDynamics.ActiveReports.TextBox
    Private WithEvents DetailTextBox19 As DataDynamics.ActiveReports.TextBox
    Private WithEvents DetailTextBox20 As DataDynamics.ActiveReports.TextBox
    Private WithEvents DetailTextBox21 As DataDynamics.ActiveReports.TextBox
    Private WithEvents DetailTextBox22 As DataDynamics.ActiveReports.TextBox
    Private WithEvents CaptionLabel01 As DataDynamics.ActiveReports.Label
    Private WithEvents ImagePicture02 As DataDynamics.ActiveReports.Picture
    Private WithEvents DetailTextBox23 As DataDynamics.ActiveReports.TextBox
    Private WithEvents DetailTextBox24 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ImagePicture03 As DataDynamics.ActiveReports.Picture
    Private WithEvents CaptionLabel02 As DataDynamics.ActiveReports.Label
    Private WithEvents CaptionLabel03 As DataDynamics.ActiveReports.Label
    Private WithEvents CaptionLabel04 As DataDynamics.ActiveReports.Label
    Private WithEvents DetailTextBox25 As DataDynamics.ActiveReports.TextBox
    Private WithEvents DetailTextBox26 As DataDynamics.ActiveReports.TextBox
    Private WithEvents DetailTextBox27 As DataDynamics.ActiveReports.TextBox
    Private WithEvents DetailTextBox28 As DataDynamics.ActiveReports.TextBox

    ''' <summary>
    ''' ActiveReports raises this for each record it wants. No data row is read here, so the number
    ''' of detail records depends only on this counter. The counter is advanced before the test, so
    ''' the limit is compared with the new index.
    ''' </summary>
    Private Sub HandleFetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        _recordIndex = _recordIndex + Support.ConstantTable.ReadInt32(221264)
        ' The limit is read again from the print options form on every fetch, so that form must
        ' still be reachable while the report runs. The test is strictly greater, so an index
        ' equal to the limit takes the Else branch.
        If _recordIndex > Support.RowCountReader.GetLimit(Support.ReportContext.ActiveDocument.PrintOptionsForm.RecordLimitBox) Then
            ' Each branch sets EOF from a nonzero test on its own table value, so which branch
            ' stops the report is set by the table, not by the code.
            eArgs.EOF = Support.ConstantTable.ReadInt32(221268) <> 0
        Else
            eArgs.EOF = Support.ConstantTable.ReadInt32(221272) <> 0
        End If
    End Sub

#Region "Report Events"

    ''' <summary>
    ''' Runs each time the Detail section is formatted.
    ''' </summary>
    Private Sub HandleSectionFormat(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        ' The inner If turns the comparison into 1 or 0, which is then matched against a table
        ' value. For example, with _instanceCount below the threshold the inner If gives 1, and
        ' the reset branch runs only if that table value is also 1.
        If If(_instanceCount < Support.ConstantTable.ReadInt32(221276), 1, 0) = Support.ConstantTable.ReadInt32(221280) Then
            _instanceCount = Support.ConstantTable.ReadInt32(221284)
        Else
            _instanceCount = _instanceCount + Support.ConstantTable.ReadInt32(221288)
        End If
    End Sub

    Private Sub HandleReportStart(ByVal sender As System.Object, ByVal eArgs As System.EventArgs) Handles Me.ReportStart
        With Me.PageSettings
            ' CmToInch converts each centimetre figure, because the page settings take inches.
            .Margins.Left = CmToInch(Support.ConstantTable.ReadSingle(221292))
            .Margins.Right = CmToInch(Support.ConstantTable.ReadSingle(221296))
            ' The top margin also adds AppFlags.VerticalOffset divided by a table divisor, so a
            ' larger offset pushes the printed content further down.
            .Margins.Top = CmToInch(Support.ConstantTable.ReadSingle(221300)) + CmToInch(CSng(Support.AppFlags.VerticalOffset / Support.ConstantTable.ReadDouble(221304)))
            .Margins.Bottom = CmToInch(Support.ConstantTable.ReadSingle(221312))
            .Orientation = CType(Support.ConstantTable.ReadInt32(221316), PageOrientation)

            ' The custom paper kind and size are set only when the paper size box's index equals a
            ' table value. Otherwise the current paper settings are kept.
            Dim paperIndex As Integer = Support.ReceiptHolder.GetIndex(Support.ReportContext.ActiveDocument.PrintOptionsForm.PaperSizeBox)
            If paperIndex = Support.ConstantTable.ReadInt32(221320) Then
                .PaperKind = CType(Support.ConstantTable.ReadInt32(221324), System.Drawing.Printing.PaperKind)
                .PaperWidth = CmToInch(Support.ConstantTable.ReadSingle(221328))
                .PaperHeight = CmToInch(Support.ConstantTable.ReadSingle(221332))
            End If
        End With

        ' Clears the text boxes before any record is formatted. The labels, the pictures and
        ' DetailTextBox09, 21 and 28 keep whatever they already hold.
        DetailTextBox17.Text = ""
        DetailTextBox14.Text = ""
        DetailTextBox18.Text = ""
        DetailTextBox20.Text = ""
        DetailTextBox19.Text = ""
        DetailTextBox16.Text = ""
        DetailTextBox15.Text = ""
        DetailTextBox22.Text = ""
        DetailTextBox02.Text = ""
        DetailTextBox23.Text = ""
        DetailTextBox11.Text = ""
        DetailTextBox08.Text = ""
        DetailTextBox12.Text = ""
        DetailTextBox13.Text = ""
        DetailTextBox10.Text = ""
        DetailTextBox01.Text = ""
        DetailTextBox05.Text = ""
        DetailTextBox06.Text = ""
        DetailTextBox07.Text = ""
        DetailTextBox04.Text = ""
        DetailTextBox27.Text = ""
        DetailTextBox03.Text = ""
        DetailTextBox24.Text = ""
        DetailTextBox26.Text = ""
        DetailTextBox25.Text = ""

        ' Each of the four margin controls on the active document's margin form is enabled by a
        ' nonzero test on its own table value.
        With Support.ReportContext.ActiveDocument.frmSetMargin
            .MarginControl1.Enabled = Support.ConstantTable.ReadInt32(221336) <> 0
            .MarginControl2.Enabled = Support.ConstantTable.ReadInt32(221340) <> 0
            .MarginControl3.Enabled = Support.ConstantTable.ReadInt32(221344) <> 0
            .MarginControl4.Enabled = Support.ConstantTable.ReadInt32(221348) <> 0
        End With
    End Sub

#End Region

End Class
