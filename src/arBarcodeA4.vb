' Prints barcode labels from the rows of the main form's barcode grid. In each row, cell 0 holds
' the barcode text, cell 1 the product name, cell 2 the price and cell 3 the number of copies.
' ReportStart applies the page and style choices from the form, sums the copies and points at the
' first row. FetchData then lets that many detail sections through. Detail1_Format fills each
' section from the current row and advances the row index and copy counter that both handlers
' share.
Imports System.IO

Partial Public Class arBarcodeA4
    ''' <summary>
    ''' One-based index of the grid row being printed, so the row read is this value minus one.
    ''' </summary>
    Private lngCurrentItem As Integer
    ''' <summary>
    ''' Copies of the current row still to print; zero means the row is finished.
    ''' </summary>
    Private lngItemCntr As Integer
    Private lngTotalItems As Integer
    ''' <summary>
    ''' Counts FetchData calls, compared against the label total to end the report.
    ''' </summary>
    Private lngRptTicTac As Integer
    ''' <summary>
    ''' Logo bitmap kept after its first load, so the logo file is read once per report instance.
    ''' </summary>
    Private imgLogo As Image

    Private Sub Detail1_Format(sender As Object, e As EventArgs) Handles Detail1.Format
        ' Rows with a quantity of zero are skipped by advancing until a row has copies or the grid
        ' ends; with quantities 0 and 2, the first label moves to row 2 and sets the counter to 2.
        Do While lngItemCntr = 0 AndAlso lngCurrentItem < frmBarcodeMain.listBarcode.RowCount
            lngCurrentItem = lngCurrentItem + 1
            lngItemCntr = CInt(frmBarcodeMain.listBarcode.Rows(lngCurrentItem - 1).Cells(3).Value)
        Loop
        Barcode1.Text = CStr(frmBarcodeMain.listBarcode.Rows(lngCurrentItem - 1).Cells(0).Value)
        txtProductName.Text = CStr(frmBarcodeMain.listBarcode.Rows(lngCurrentItem - 1).Cells(1).Value)
        txtPriceCash.Text = "Price: " & Format(CDbl(frmBarcodeMain.listBarcode.Rows(lngCurrentItem - 1).Cells(2).Value), "0.00") & " €"

        ' In quiet mode every label carries a visible DEMO caption.
        If Support.AppFlags.IsQuietMode Then
            lblDemo.Text = "DEMO"
            lblDemo.Visible = True
        Else
            lblDemo.Visible = False
        End If

        'each row is printed as many times as its quantity says
        lngItemCntr = lngItemCntr - 1
        ' lngItemCntr holds the copies of the current row still to print. With quantities 2 and 3,
        ' the labels come out A, A, B, B, B.
        If lngItemCntr = 0 Then
            ' After a row's last copy the next row's quantity is loaded; past the final row the
            ' counter stays 0, and FetchData stops the report before another section is formatted.
            lngCurrentItem = lngCurrentItem + 1
            If lngCurrentItem <= frmBarcodeMain.listBarcode.RowCount Then
                lngItemCntr = CInt(frmBarcodeMain.listBarcode.Rows(lngCurrentItem - 1).Cells(3).Value)
            End If
        End If

        If File.Exists(Support.DatabaseModule.MessageText & Support.RecordStore.Defaults.LogoFile) Then
            If frmBarcodeMain.ShowLogoCheckBox.Checked Then
                If imgLogo Is Nothing Then
                    ' Copying into a new Bitmap and disposing the loaded image releases the file
                    ' handle that Image.FromFile keeps open.
                    Using img As Image = Image.FromFile(Support.DatabaseModule.MessageText & Support.RecordStore.Defaults.LogoFile)
                        imgLogo = New Bitmap(img)
                    End Using
                End If
                Picture1.Image = imgLogo
                Picture1.SizeMode = DataDynamics.ActiveReports.SizeModes.Zoom
                Picture1.Visible = True
            Else
                Picture1.Visible = False
                ' Without a logo the barcode moves to the left edge and widens into the picture's
                ' space.
                Barcode1.Left = 0.0625!
                Barcode1.Width = 3.625!
            End If
        Else
            Picture1.Visible = False
            Barcode1.Left = 0.0625!
            Barcode1.Width = 3.625!
        End If
    End Sub

    Private Sub ActiveReport_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        Dim intRow As Integer
        Dim mySettings As DataDynamics.ActiveReports.PageSettings = Me.PageSettings

        mySettings.Margins.Left = 0.21!
        mySettings.Margins.Top = 0.1!
        mySettings.Margins.Bottom = 0.0!
        mySettings.Margins.Right = 0.0!

        mySettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
        mySettings.PaperKind = System.Drawing.Printing.PaperKind.Letter

        With frmBarcodeMain
            ' Combo indexes map to symbologies: 0 Code 39, 1 Code 128 auto, 2 EAN-13; any other
            ' index keeps the designer's style.
            Select Case .BarcodeStyleComboBox.SelectedIndex
                Case 0
                    Me.Barcode1.Style = DataDynamics.ActiveReports.BarCodeStyle.Code39
                Case 1
                    Me.Barcode1.Style = DataDynamics.ActiveReports.BarCodeStyle.Code_128auto
                Case 2
                    Me.Barcode1.Style = DataDynamics.ActiveReports.BarCodeStyle.EAN_13
            End Select

            ' Index 0 shows the box with its existing line style, 1 forces a solid line, 2 hides
            ' it.
            Select Case .BarcodeBoxComboBox.SelectedIndex
                Case 0
                    Shape1.Visible = True
                    Exit Select
                Case 1
                    Shape1.Visible = True
                    Shape1.LineStyle = DataDynamics.ActiveReports.LineStyle.Solid
                    Exit Select
                Case 2
                    Shape1.Visible = False
                    Shape1.LineStyle = DataDynamics.ActiveReports.LineStyle.Transparent
                    Exit Select
            End Select

            Select Case .BarcodeShapeComboBox.SelectedIndex
                Case 0
                    Shape1.Style = DataDynamics.ActiveReports.ShapeType.RoundRect
                    Exit Select
                Case 1
                    Shape1.Style = DataDynamics.ActiveReports.ShapeType.Rectangle
                    Exit Select
            End Select
        End With
        'There are many different items on this page,
        'so we clear the text boxes first.
        Barcode1.Text = ""
        txtProductName.Text = ""
        txtPriceCash.Text = ""
        lblDemo.Text = ""

        'total number of labels is the sum of the quantities
        lngTotalItems = 0
        ' With quantities 2, 0 and 3 the total is 5 labels.
        For intRow = 0 To frmBarcodeMain.listBarcode.RowCount - 1
            lngTotalItems = CInt(lngTotalItems + frmBarcodeMain.listBarcode.Rows(intRow).Cells(3).Value)
        Next
        ' Row 0 is read directly, so the grid needs at least one row when the report starts.
        lngItemCntr = CInt(frmBarcodeMain.listBarcode.Rows(0).Cells(3).Value)
        lngCurrentItem = 1

    End Sub

    Private Sub ActiveReport_FetchData(sender As Object, e As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        'Each call of this event handler adds one label.
        'When we pass beyond the total labels,
        'the report is complete.
        lngRptTicTac = lngRptTicTac + 1
        ' With 5 labels, calls 1 to 5 return EOF False and the sixth returns True, giving five
        ' detail sections.
        If lngRptTicTac > lngTotalItems Then
            e.EOF = True
        Else
            e.EOF = False
        End If

    End Sub

    ''' <summary>
    ''' Hides the picture, text fields and box, which Report_ShowData shows again; Barcode1 is left
    ''' as it is by both.
    ''' </summary>
    Private Sub Report_ClearData()
        Picture1.Visible = False
        txtProductName.Visible = False
        txtPriceCash.Visible = False
        Shape1.Visible = False
    End Sub

    Private Sub Report_ShowData()
        Picture1.Visible = True
        txtProductName.Visible = True
        txtPriceCash.Visible = True
        Shape1.Visible = True
    End Sub

End Class
