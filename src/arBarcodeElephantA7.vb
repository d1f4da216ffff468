Imports DataDynamics.ActiveReports
Imports Support

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class arBarcodeElephantA7
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
    Private WithEvents Barcode1 As DataDynamics.ActiveReports.Barcode
    Private WithEvents Picture1 As DataDynamics.ActiveReports.Picture
    Private WithEvents txtProductName As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtPriceCash As DataDynamics.ActiveReports.TextBox
    Private WithEvents lblDemo As DataDynamics.ActiveReports.Label

    ''' <summary>
    ''' One-based index of the grid row currently being printed. Detail_Format advances it once that
    ''' row's quantity has been used up.
    ''' </summary>
    Dim header As Integer
    ''' <summary>
    ''' Copies of the current grid row still to print. Zero means the row is finished or had a
    ''' quantity of 0.
    ''' </summary>
    Dim yposition As Integer
    ''' <summary>
    ''' Number of the last detail record: the total of all quantities plus the number of skipped
    ''' start positions.
    ''' </summary>
    Dim lastitem As Integer
    ''' <summary>
    ''' Number of the detail record being produced. FetchData advances it, and it starts at 0.
    ''' </summary>
    Dim currentrow As Integer
    ''' <summary>
    ''' Logo read on first use and kept for every later sticker. Dispose releases it.
    ''' </summary>
    Dim logoImage As System.Drawing.Image

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        Me.InitializeReport()
    End Sub

    ''' <summary>
    ''' Frees the cached logo only on an explicit dispose, then lets the base report release its own
    ''' resources.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If logoImage IsNot Nothing Then
                logoImage.Dispose()
                logoImage = Nothing
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeReport()
        ' Designer-generated layout. ReportStart and Detail_Format later replace the page size,
        ' blank the placeholder texts and may move the barcode and price boxes.
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(arBarcodeElephantA7))
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.Picture1 = New DataDynamics.ActiveReports.Picture
        Me.txtProductName = New DataDynamics.ActiveReports.TextBox
        Me.txtPriceCash = New DataDynamics.ActiveReports.TextBox
        Me.Barcode1 = New DataDynamics.ActiveReports.Barcode
        Me.lblDemo = New DataDynamics.ActiveReports.Label
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProductName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPriceCash, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Detail1.ColumnCount = 4
        Me.Detail1.ColumnDirection = DataDynamics.ActiveReports.ColumnDirection.AcrossDown
        Me.Detail1.ColumnSpacing = 0.1!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Barcode1, Me.Picture1, Me.txtProductName, Me.txtPriceCash, Me.lblDemo})
        Me.Detail1.Height = 0.96875!
        Me.Detail1.Name = "Detail1"
        '
        'Picture1
        '
        Me.Picture1.Height = 0.5!
        Me.Picture1.Left = 1.6!
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Sizing = DataDynamics.ActiveReports.SizeModes.Stretch
        Me.Picture1.Top = 0.1!
        Me.Picture1.Width = 4.0625!
        '
        'txtProductName
        '
        Me.txtProductName.Height = 0.2!
        Me.txtProductName.Left = 0.03548992!
        Me.txtProductName.CanShrink = True
        Me.txtProductName.Name = "txtProductName"
        Me.txtProductName.Style = "font-size: 7pt; font-weight: bold"
        Me.txtProductName.Text = "txtProductName"
        Me.txtProductName.Top = 0.8258121!
        Me.txtProductName.Width = 1.891211!
        '
        'txtPriceCash
        '
        Me.txtPriceCash.Height = 0.2!
        Me.txtPriceCash.Left = 0.03548992!
        Me.txtPriceCash.CanShrink = True
        Me.txtPriceCash.Name = "txtPriceCash"
        Me.txtPriceCash.Style = "font-size: 7pt; text-align: center"
        Me.txtPriceCash.Text = "txtPriceCash"
        Me.txtPriceCash.Top = 2.360655!
        Me.txtPriceCash.Width = 1.891211!
        '
        'Barcode1
        '
        Me.Barcode1.CaptionPosition = DataDynamics.ActiveReports.BarCodeCaptionPosition.Below
        Me.Barcode1.Font = New System.Drawing.Font("Courier New", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Barcode1.Height = 0.5!
        Me.Barcode1.Left = 0.03548992!
        Me.Barcode1.Name = "Barcode1"
        Me.Barcode1.Style = DataDynamics.ActiveReports.BarCodeStyle.Code39
        Me.Barcode1.Text = ""
        Me.Barcode1.Top = 1.231579!
        Me.Barcode1.Width = 1.891211!
        '
        'lblDemo
        '
        Me.lblDemo.Height = 0.3125!
        Me.lblDemo.HyperLink = Nothing
        Me.lblDemo.Left = 0.03548992!
        Me.lblDemo.Name = "lblDemo"
        Me.lblDemo.Style = "background-color: White; color: Red; font-size: 18pt; font-weight: bold; text-alig" &
    "n: center"
        Me.lblDemo.Text = "DEMO VERSION"
        Me.lblDemo.Top = 0.2425598!
        Me.lblDemo.Width = 1.891211!
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0.05208333!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'arBarcodeElephantA7
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 3.151575!
        Me.PageSettings.PaperWidth = 2.338583!
        Me.PrintWidth = 2.385!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 10pt", "p"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("text-align: center; font-weight: bold", ".DefaultBig", "p"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("text-align: center", ".alignCenter", "p"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("text-align: right", ".alignRight", "p"))
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProductName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPriceCash, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDemo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    ''' <summary>
    ''' Supplies records without a data source. Each call counts one more record and reports end of
    ''' data once the count passes lastitem. For example, with lastitem = 7 the records run 1 to 7,
    ''' and the eighth call sets EOF.
    ''' </summary>
    Private Sub arBarcodeElephantA7_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        currentrow = currentrow + 1
        If currentrow > lastitem Then
            eArgs.EOF = True
        Else
            eArgs.EOF = False
        End If

    End Sub


    ''' <summary>
    ''' Sets up the page and the barcode type, then works out how many records the report will
    ''' produce.
    ''' </summary>
    Private Sub arBarcodeElephantA7_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            With Me.PageSettings
                .Margins.Bottom = MillimetersToInches(1)
                .Margins.Top = MillimetersToInches(1)
                .Margins.Left = MillimetersToInches(1)
                .Margins.Right = MillimetersToInches(1)
                .Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
                .PaperKind = System.Drawing.Printing.PaperKind.Custom
                .PaperHeight = MillimetersToInches(80)
                .PaperWidth = MillimetersToInches(59.4)
            End With

            ' Combo index 0 gives Code 39, 1 gives Code 128 auto and 2 gives EAN-13. Any other
            ' index keeps the Code 39 set in the designer.
            Select Case ReportContext.ActiveDocument.BarcodeForm.BarcodeTypeCombo.SelectedIndex
                Case 0
                    Barcode1.Style = DataDynamics.ActiveReports.BarCodeStyle.Code39
                Case 1
                    Barcode1.Style = DataDynamics.ActiveReports.BarCodeStyle.Code_128auto
                Case 2
                    Barcode1.Style = DataDynamics.ActiveReports.BarCodeStyle.EAN_13
            End Select

            ' Clears the designer placeholder texts so that skipped positions print empty.
            Barcode1.Text = ""
            txtProductName.Text = ""
            txtPriceCash.Text = ""
            Picture1.Visible = False
            lblDemo.Text = ""

        Catch ex As Exception
            ' After an error the method returns before lastitem is computed. FetchData then
            ' compares against lastitem's earlier value, which is 0 on a new report, so no sticker
            ' prints.
            MessageBox.Show(ex.ToString, "Loadding report", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End Try

        lastitem = 0

        ' Column 3 of each grid row holds the copy count for that product.
        For i = 0 To ReportContext.ActiveDocument.BarcodeForm.listBarcode.RowCount - 1
            lastitem = lastitem + ReportContext.ActiveDocument.BarcodeForm.listBarcode.Rows(i).Cells(3).Value
        Next

        ' Adds the start position minus one, so earlier positions are produced as blank stickers.
        ' For example, quantities 2 and 3 with start 3 give lastitem = 5 + 3 - 1 = 7: records 1
        ' and 2 are blank and records 3 to 7 print.
        lastitem = CInt(lastitem + CDbl(ReportContext.ActiveDocument.BarcodeForm.BeginA7ComboBox.Text) - 1)
        ' Starts at the first grid row with its quantity. If that quantity is 0, Detail_Format
        ' skips ahead before printing.
        yposition = CInt(ReportContext.ActiveDocument.BarcodeForm.listBarcode.Rows(0).Cells(3).Value)
        header = 1

    End Sub

    ''' <summary>
    ''' Fills one sticker position. Positions before the chosen start number are blanked. Later
    ''' positions print the grid row selected by header and use one of its remaining copies.
    ''' </summary>
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format

        ' With an empty grid nothing is filled or hidden.
        If ReportContext.ActiveDocument.BarcodeForm.listBarcode.RowCount <= 0 Then

        ElseIf currentrow >= CDbl(ReportContext.ActiveDocument.BarcodeForm.BeginA7ComboBox.Text) Then
            PrintSticker()
            ' Skips grid rows whose quantity is 0. The guard stops at the last row, so header
            ' never passes RowCount here.
            Do While yposition = 0 AndAlso header < ReportContext.ActiveDocument.BarcodeForm.listBarcode.RowCount
                header = header + 1
                yposition = CInt(ReportContext.ActiveDocument.BarcodeForm.listBarcode.Rows(header - 1).Cells(3).Value)
            Loop
            ' Grid columns used here: 0 is the barcode value, 1 is the product name and 2 is the
            ' price.
            Barcode1.Text = CStr(ReportContext.ActiveDocument.BarcodeForm.listBarcode.Rows(header - 1).Cells(0).Value)
            txtProductName.Text = CStr(ReportContext.ActiveDocument.BarcodeForm.listBarcode.Rows(header - 1).Cells(1).Value)
            ' For example, a price of 1234.5 prints as "Price 1,234.50 Baht".
            txtPriceCash.Text = "Price " & Format(CDbl(ReportContext.ActiveDocument.BarcodeForm.listBarcode.Rows(header - 1).Cells(2).Value), "#,##0.00") & " Baht"

            ' Uses one copy. When the row is finished, moves to the next row and loads its
            ' quantity. After the last row, yposition stays 0 and header ends up one past
            ' RowCount.
            yposition = yposition - 1
            If yposition = 0 Then
                header = header + 1
                If header <= ReportContext.ActiveDocument.BarcodeForm.listBarcode.RowCount Then
                    yposition = CInt(ReportContext.ActiveDocument.BarcodeForm.listBarcode.Rows(header - 1).Cells(3).Value)
                End If
            End If

            ' The red label is shown only while AppFlags.IsQuietMode is set. Otherwise it is
            ' hidden on every sticker.
            If AppFlags.IsQuietMode Then
                lblDemo.Text = "DEMO VERSION"
                lblDemo.Visible = True
            Else
                lblDemo.Visible = False
            End If

            ' The logo path is DatabaseModule.MessageText joined directly with the product logo
            ' file name.
            If System.IO.File.Exists(DatabaseModule.MessageText & RecordStore.Product.LogoFile) Then
                If ReportContext.ActiveDocument.BarcodeForm.ShowLogoCheckBox.Checked Then
                    If logoImage Is Nothing Then
                        ' Reads the file into memory and builds the image from that stream.
                        ' Because Image.FromFile keeps its file open, this load does not hold the
                        ' logo file.
                        logoImage = System.Drawing.Image.FromStream(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(DatabaseModule.MessageText & RecordStore.Product.LogoFile)))
                    End If
                    Picture1.Image = logoImage
                    ' Zoom keeps the logo's proportions instead of the designer's Stretch setting.
                    Picture1.Sizing = DataDynamics.ActiveReports.SizeModes.Zoom
                    Picture1.Visible = True
                Else
                    Picture1.Visible = False
                    ' Without a logo, the barcode and price are widened to 48 mm starting 1 mm
                    ' from the left. These positions are never put back, so they also apply to
                    ' every later sticker in the run.
                    Barcode1.Left = MillimetersToInches(1)
                    Barcode1.Width = MillimetersToInches(48)
                    txtPriceCash.Left = MillimetersToInches(1)
                    txtPriceCash.Width = MillimetersToInches(48)
                End If
            Else
                Picture1.Visible = False
                Barcode1.Left = MillimetersToInches(1)
                Barcode1.Width = MillimetersToInches(48)
                txtPriceCash.Left = MillimetersToInches(1)
                txtPriceCash.Width = MillimetersToInches(48)
            End If

        Else
            ' Blank positions hide the picture, name and price. The barcode and label keep the
            ' empty text set in ReportStart, because no earlier sticker has filled them yet.
            ClearSticker()

        End If

    End Sub

    ''' <summary>
    ''' Runs before the logo check, which may hide the picture again for this sticker.
    ''' </summary>
    Private Sub PrintSticker()
        Picture1.Visible = True
        txtProductName.Visible = True
        txtPriceCash.Visible = True
    End Sub

    ''' <summary>
    ''' Does not touch the barcode or demo label. Their emptiness depends on ReportStart clearing
    ''' them.
    ''' </summary>
    Private Sub ClearSticker()
        Picture1.Visible = False
        txtProductName.Visible = False
        txtPriceCash.Visible = False
    End Sub

End Class
