''' <summary>
''' Prints price labels for the rows of the store's barcode grid onto an A5 sheet, with the detail
''' section laid out in two columns filled across and then down. The report has no data source.
''' FetchData hands out one empty record per label cell, and Detail1_BeforePrint fills each cell
''' from the grid's current row. ReportStart must run first, because it resets the row pointer, the
''' remaining-copies counter and the total cell count that both handlers read.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class arBarcodeHorseA5
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by designer
    Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.

    Private Sub InitializeComponent()
Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(arBarcodeHorseA5))
Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader
Me.Detail1 = New DataDynamics.ActiveReports.Detail
Me.Barcode1 = New DataDynamics.ActiveReports.Barcode
Me.txtPriceCash = New DataDynamics.ActiveReports.TextBox
Me.txtProductName = New DataDynamics.ActiveReports.TextBox
Me.lblDemo = New DataDynamics.ActiveReports.Label
Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter
CType(Me.txtPriceCash,System.ComponentModel.ISupportInitialize).BeginInit
CType(Me.txtProductName,System.ComponentModel.ISupportInitialize).BeginInit
CType(Me.lblDemo,System.ComponentModel.ISupportInitialize).BeginInit
CType(Me,System.ComponentModel.ISupportInitialize).BeginInit
'
'PageHeader1
'
Me.PageHeader1.Height = 0.0!
Me.PageHeader1.Name = "PageHeader1"
'
'Detail1
'
Me.Detail1.ColumnCount = 2
Me.Detail1.ColumnDirection = DataDynamics.ActiveReports.ColumnDirection.AcrossDown
Me.Detail1.ColumnSpacing = 0!
Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Barcode1, Me.txtPriceCash, Me.txtProductName, Me.lblDemo})
Me.Detail1.Height = 0.7655!
Me.Detail1.Name = "Detail1"
'
'Barcode1
'
Me.Barcode1.CaptionPosition = DataDynamics.ActiveReports.BarCodeCaptionPosition.Below
Me.Barcode1.Font = New System.Drawing.Font("Courier New", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me.Barcode1.Height = 0.271!
Me.Barcode1.Left = 0.0!
Me.Barcode1.Name = "Barcode1"
Me.Barcode1.Style = DataDynamics.ActiveReports.BarCodeStyle.Code_128_C
Me.Barcode1.Text = ""
Me.Barcode1.Top = 0.0!
Me.Barcode1.Width = 2.72!
'
'txtPriceCash
'
Me.txtPriceCash.Height = 0.1875!
Me.txtPriceCash.Left = 0.315!
Me.txtPriceCash.MultiLine = False
Me.txtPriceCash.Name = "txtPriceCash"
Me.txtPriceCash.OutputFormat = ""
Me.txtPriceCash.Text = "txtPriceCash"
Me.txtPriceCash.Top = 0.4375!
Me.txtPriceCash.Width = 2.081!
'
'txtProductName
'
Me.txtProductName.Height = 0.1665!
Me.txtProductName.Left = 0.315!
Me.txtProductName.MultiLine = False
Me.txtProductName.Name = "txtProductName"
Me.txtProductName.OutputFormat = ""
Me.txtProductName.Text = "txtProductName"
Me.txtProductName.Top = 0.271!
Me.txtProductName.Width = 2.081!
'
'lblDemo
'
Me.lblDemo.Height = 0.1875!
Me.lblDemo.HyperLink = Nothing
Me.lblDemo.Left = 0.315!
Me.lblDemo.Name = "lblDemo"
Me.lblDemo.Style = "text-align: center"
Me.lblDemo.Text = ""
Me.lblDemo.Top = 0.0!
Me.lblDemo.Width = 2.081!
'
'PageFooter1
'
Me.PageFooter1.Height = 0.0!
Me.PageFooter1.Name = "PageFooter1"
'
'arBarcodeHorseA5
'
Me.MasterReport = false
Me.PageSettings.PaperHeight = 11.69!
Me.PageSettings.PaperWidth = 8.268!
Me.PrintWidth = 6.25!
Me.ScriptLanguage = "VB.NET"
Me.Sections.Add(Me.PageHeader1)
Me.Sections.Add(Me.Detail1)
Me.Sections.Add(Me.PageFooter1)
Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: italic", "Barcode1"))
Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("text-align: center", "txtPriceCash", "Barcode1"))
Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("text-align: center", "txtProductName", "Barcode1"))
Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("text-align: center", "Label1", "Barcode1"))
DirectCast(Me.txtPriceCash,System.ComponentModel.ISupportInitialize).EndInit
DirectCast(Me.txtProductName,System.ComponentModel.ISupportInitialize).EndInit
DirectCast(Me.lblDemo,System.ComponentModel.ISupportInitialize).EndInit
DirectCast(Me,System.ComponentModel.ISupportInitialize).EndInit

End Sub
Private WithEvents Barcode1 As DataDynamics.ActiveReports.Barcode
Private WithEvents txtPriceCash As DataDynamics.ActiveReports.TextBox
Private WithEvents txtProductName As DataDynamics.ActiveReports.TextBox
Private WithEvents lblDemo As DataDynamics.ActiveReports.Label

    ''' <summary>
    ''' HorizontalOffset is the one-based grid row being printed, C is the number of copies of that
    ''' row still to print, componentSpacing is the total number of cells to emit, and
    ''' MaxRecordsPerPage counts the records fetched so far.
    ''' </summary>
    Dim HorizontalOffset As Integer
    Dim C As Integer
    Dim componentSpacing As Integer
    Dim MaxRecordsPerPage As Integer

    Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.BeforePrint

        ' Cells numbered below the start position in BeginA5ComboBox stay blank, so printing can
        ' begin partway down a used sheet.
        If MaxRecordsPerPage >= Val(Support.ReportContext.ActiveDocument.oStore.BeginA5ComboBox.Text) Then
            setAllMarks()
            ' Rows whose copy count in column 3 is zero are skipped, and RowCount stops the search
            ' at the last row.
            Do While C = 0 AndAlso HorizontalOffset < Support.ReportContext.ActiveDocument.oStore.listBarcode.RowCount
                HorizontalOffset += 1
                C = CInt(Support.ReportContext.ActiveDocument.oStore.listBarcode.Rows(HorizontalOffset - 1).Cells(3).Value)
            Loop
            Me.Barcode1.Text = CStr(Support.ReportContext.ActiveDocument.oStore.listBarcode.Rows(HorizontalOffset - 1).Cells(0).Value)
            txtProductName.Text = CStr(Support.ReportContext.ActiveDocument.oStore.listBarcode.Rows(HorizontalOffset - 1).Cells(1).Value)
            ' The price is always shown with two decimals, so 12.5 prints as "12.50".
            txtPriceCash.Text = "" & Format(CDbl(Support.ReportContext.ActiveDocument.oStore.listBarcode.Rows(HorizontalOffset - 1).Cells(2).Value), "0.00") & ""

            If Support.AppFlags.IsQuietMode Then
                lblDemo.Text = ""
                lblDemo.Visible = True
            Else
                lblDemo.Visible = False
            End If

            ' When the current row's copies run out, the pointer moves to the next row and loads
            ' its count. Past the last row, C stays at zero.
            C -= 1

            If C = 0 Then
                HorizontalOffset += 1
                If HorizontalOffset <= Support.ReportContext.ActiveDocument.oStore.listBarcode.RowCount Then
                    C = CInt(Support.ReportContext.ActiveDocument.oStore.listBarcode.Rows(HorizontalOffset - 1).Cells(3).Value)
                End If
            End If
        Else
            ' For the blank leading cells, only name and price are hidden. The barcode keeps the
            ' empty text that ReportStart set.
            setOnlyBarcode()
        End If

    End Sub
    ''' <summary>
    ''' Each call yields one detail cell. For example, copy counts 2 and 3 with start position 4
    ''' give componentSpacing 8, so call 9 ends the report. Cells 1 to 3 are blank and cells 4 to 8
    ''' are labels.
    ''' </summary>
    Private Sub ActiveReport_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        MaxRecordsPerPage += 1
        If MaxRecordsPerPage > componentSpacing Then
            eArgs.EOF = True
        Else
            eArgs.EOF = False
        End If
    End Sub
    Private Sub ActiveReport_ReportStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        With Me.PageSettings
            .Margins.Top = CmToInch(0.5F)
            .Margins.Bottom = CmToInch(0.5F)
            .Margins.Left = CmToInch(0.5F)
            .Margins.Right = CmToInch(0.5F)
            .Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
            .PaperKind = System.Drawing.Printing.PaperKind.A5
            .PaperWidth = CmToInch(14.8F)
            .PaperHeight = CmToInch(21.0F)
        End With

        ' Any index other than 0, 1 or 2 keeps the designer style, Code_128_C.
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

        componentSpacing = 0

        Dim k As Integer

        For k = 0 To Support.ReportContext.ActiveDocument.oStore.listBarcode.RowCount - 1
            componentSpacing = CInt(componentSpacing + Support.ReportContext.ActiveDocument.oStore.listBarcode.Rows(k).Cells(3).Value)
        Next k
        ' The start position minus one adds the blank cells that come before the first label.
        componentSpacing = CInt(componentSpacing + Val(Support.ReportContext.ActiveDocument.oStore.BeginA5ComboBox.Text) - 1)
        ' At least one grid row is required here.
        C = CInt(Support.ReportContext.ActiveDocument.oStore.listBarcode.Rows(0).Cells(3).Value)
        HorizontalOffset = 1
    End Sub

    Sub setOnlyBarcode()

        Me.txtProductName.Visible = False
        Me.txtPriceCash.Visible = False
    End Sub
    Sub setAllMarks()

        Me.txtProductName.Visible = True
        Me.txtPriceCash.Visible = True
    End Sub

End Class
