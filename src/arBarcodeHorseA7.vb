''' <summary>
''' The horse labels on A7 paper, frmBarcodeMain's third label layout: the A5 horse label (barcode,
''' name, price, demo mark) one to a row, with the A7 start position, as the A7 elephant labels
''' read it.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class arBarcodeHorseA7
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Builds the sections and controls; ReportStart later replaces the paper size and barcode
    ''' style set there.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
    Friend WithEvents Barcode1 As DataDynamics.ActiveReports.Barcode
    Private WithEvents txtPriceCash As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtProductName As DataDynamics.ActiveReports.TextBox
    Private WithEvents lblDemo As DataDynamics.ActiveReports.Label

    Private Sub InitializeComponent()
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.Barcode1 = New DataDynamics.ActiveReports.Barcode
        Me.txtPriceCash = New DataDynamics.ActiveReports.TextBox
        Me.txtProductName = New DataDynamics.ActiveReports.TextBox
        Me.lblDemo = New DataDynamics.ActiveReports.Label
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter
        CType(Me.txtPriceCash, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProductName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDemo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Height = 0!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Detail1
        '
        Me.Detail1.ColumnCount = 1
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Barcode1, Me.txtPriceCash, Me.txtProductName, Me.lblDemo})
        Me.Detail1.Height = 0.7655!
        Me.Detail1.Name = "Detail1"
        '
        'Barcode1
        '
        Me.Barcode1.CaptionPosition = DataDynamics.ActiveReports.BarCodeCaptionPosition.Below
        Me.Barcode1.Font = New System.Drawing.Font("Courier New", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Barcode1.Height = 0.271!
        Me.Barcode1.Left = 0!
        Me.Barcode1.Name = "Barcode1"
        Me.Barcode1.Style = DataDynamics.ActiveReports.BarCodeStyle.Code_128_C
        Me.Barcode1.Text = ""
        Me.Barcode1.Top = 0!
        Me.Barcode1.Width = 2.5!
        '
        'txtPriceCash
        '
        Me.txtPriceCash.Height = 0.1875!
        Me.txtPriceCash.Left = 0.21!
        Me.txtPriceCash.MultiLine = False
        Me.txtPriceCash.Name = "txtPriceCash"
        Me.txtPriceCash.OutputFormat = ""
        Me.txtPriceCash.Style = "text-align: center"
        Me.txtPriceCash.Text = "txtPriceCash"
        Me.txtPriceCash.Top = 0.4375!
        Me.txtPriceCash.Width = 2.081!
        '
        'txtProductName
        '
        Me.txtProductName.Height = 0.1665!
        Me.txtProductName.Left = 0.21!
        Me.txtProductName.MultiLine = False
        Me.txtProductName.Name = "txtProductName"
        Me.txtProductName.OutputFormat = ""
        Me.txtProductName.Style = "text-align: center"
        Me.txtProductName.Text = "txtProductName"
        Me.txtProductName.Top = 0.271!
        Me.txtProductName.Width = 2.081!
        '
        'lblDemo
        '
        Me.lblDemo.Height = 0.1875!
        Me.lblDemo.HyperLink = Nothing
        Me.lblDemo.Left = 0.21!
        Me.lblDemo.Name = "lblDemo"
        Me.lblDemo.Style = "text-align: center"
        Me.lblDemo.Text = ""
        Me.lblDemo.Top = 0!
        Me.lblDemo.Width = 2.081!
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'arBarcodeHorseA7
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 4.134!
        Me.PageSettings.PaperWidth = 2.913!
        Me.PrintWidth = 2.5!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        CType(Me.txtPriceCash, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProductName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDemo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub

    ' The position of the record being laid out (1-based), the last position, the grid row being
    ' printed (1-based) and the copies of it still to print.
    Dim position As Integer
    Dim lastPosition As Integer
    Dim row As Integer
    Dim copiesLeft As Integer

    Private Sub ActiveReport_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        With Me.PageSettings
            ' Each margin is 0.5 cm; the 7.4 by 10.5 cm paper matches the designer's 2.913 by
            ' 4.134 inches.
            .Margins.Top = CmToInch(0.5F)
            .Margins.Bottom = CmToInch(0.5F)
            .Margins.Left = CmToInch(0.5F)
            .Margins.Right = CmToInch(0.5F)
            .Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
            .PaperKind = System.Drawing.Printing.PaperKind.Custom
            .PaperWidth = CmToInch(7.4F)
            .PaperHeight = CmToInch(10.5F)
        End With

        ' Index 0, 1 and 2 of the barcode type box pick EAN-13, UPC-A and Code 39; any other index
        ' keeps the Code 128 C style set in InitializeComponent.
        Select Case Support.ReportContext.ActiveDocument.oStore.BarcodeTypeCombo.SelectedIndex
            Case 0
                Barcode1.Style = DataDynamics.ActiveReports.BarCodeStyle.EAN_13
            Case 1
                Barcode1.Style = DataDynamics.ActiveReports.BarCodeStyle.UPC_A
            Case 2
                Barcode1.Style = DataDynamics.ActiveReports.BarCodeStyle.Code39
        End Select

        Me.Barcode1.Text = ""
        Me.txtProductName.Text = ""
        Me.txtPriceCash.Text = ""
        Me.lblDemo.Text = ""

        ' Every copy of every row, after the blank positions before the chosen start.
        Dim list As DataGridView = Support.ReportContext.ActiveDocument.oStore.listBarcode
        ' Column 3 of each grid row holds its copy count. For example, counts 2 and 3 with a start
        ' of 4 give 5 + 4 - 1 = 8 positions, and the first three are blank.
        lastPosition = 0
        For k As Integer = 0 To list.RowCount - 1
            lastPosition += CInt(list.Rows(k).Cells(3).Value)
        Next
        lastPosition = CInt(lastPosition + Val(Support.ReportContext.ActiveDocument.oStore.BeginA7ComboBox.Text) - 1)
        position = 0
        row = 1
        ' An empty list leaves copiesLeft as it was, and FetchData then stops after the blank
        ' positions.
        If list.RowCount > 0 Then copiesLeft = CInt(list.Rows(0).Cells(3).Value)
    End Sub

    Private Sub ActiveReport_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        position += 1
        ' The detail section prints once for each fetched position, so it prints lastPosition
        ' times.
        eArgs.EOF = position > lastPosition
    End Sub

    Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.BeforePrint
        Dim list As DataGridView = Support.ReportContext.ActiveDocument.oStore.listBarcode
        ' Positions before the start stay blank labels.
        If position >= Val(Support.ReportContext.ActiveDocument.oStore.BeginA7ComboBox.Text) Then
            txtProductName.Visible = True
            txtPriceCash.Visible = True
            ' Rows whose copy count is 0 are skipped; the row < RowCount bound keeps row - 1 a
            ' valid index.
            Do While copiesLeft = 0 AndAlso row < list.RowCount
                row += 1
                copiesLeft = CInt(list.Rows(row - 1).Cells(3).Value)
            Loop
            ' Columns 0, 1 and 2 give the barcode, name and price; the price shows two decimals,
            ' and CDbl throws on non-numeric text.
            Me.Barcode1.Text = CStr(list.Rows(row - 1).Cells(0).Value)
            txtProductName.Text = CStr(list.Rows(row - 1).Cells(1).Value)
            txtPriceCash.Text = Format(CDbl(list.Rows(row - 1).Cells(2).Value), "0.00")
            lblDemo.Visible = Support.AppFlags.IsQuietMode

            ' After a row's last copy the next row's count is loaded; past the last row copiesLeft
            ' stays 0.
            copiesLeft -= 1
            If copiesLeft = 0 Then
                row += 1
                If row <= list.RowCount Then copiesLeft = CInt(list.Rows(row - 1).Cells(3).Value)
            End If
        Else
            ' The barcode is not touched here; blank positions come first, while its text is still
            ' empty from ReportStart.
            txtProductName.Visible = False
            txtPriceCash.Visible = False
        End If
    End Sub
End Class
