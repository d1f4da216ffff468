' Sets up and drives a receipt-tax report. When the report starts, it applies the page size,
' margins and printer options, then blanks the heading, words and figure text boxes. During the
' run, the FetchData handler decides when the data ends by adding 15 to a running count. The
' detail Format handler cycles an instance counter between 1 and the ReceiptTax setting.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports Support

Partial Public Class arReceiptTax5x9
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' These are the report's lines, labels, boxes, check box, picture and shape. Each is declared
    ''' WithEvents so a handler can use Handles on it.
    ''' </summary>
    Private WithEvents Rule1 As DataDynamics.ActiveReports.Line
    Private WithEvents CustomerTaxIdLabel As DataDynamics.ActiveReports.Label
    Private WithEvents CustomerTaxIdBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents Rule3 As DataDynamics.ActiveReports.Line
    Private WithEvents BusinessTaxIdLabel As DataDynamics.ActiveReports.Label
    Private WithEvents Rule5 As DataDynamics.ActiveReports.Line
    Private WithEvents FieldLabel36 As DataDynamics.ActiveReports.Label
    Private WithEvents BankBranchBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents ChequeRule As DataDynamics.ActiveReports.Line
    Private WithEvents TransferRule As DataDynamics.ActiveReports.Line
    Private WithEvents Rule8 As DataDynamics.ActiveReports.Line
    Private WithEvents CreditCardCheck As DataDynamics.ActiveReports.CheckBox
    Private WithEvents Rule37 As DataDynamics.ActiveReports.Line
    Private WithEvents Caption45 As DataDynamics.ActiveReports.Label
    Private WithEvents PrintDateLabel As DataDynamics.ActiveReports.Label
    Private WithEvents Rule4 As DataDynamics.ActiveReports.Line
    Private WithEvents Rule6 As DataDynamics.ActiveReports.Line
    Private WithEvents Caption5 As DataDynamics.ActiveReports.Label
    Private WithEvents DueDateLabel As DataDynamics.ActiveReports.Label
    Private WithEvents DueDateBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents Rule2 As DataDynamics.ActiveReports.Line
    Private WithEvents Caption1 As DataDynamics.ActiveReports.Label
    Private WithEvents Caption2 As DataDynamics.ActiveReports.Label
    Private WithEvents Rule7 As DataDynamics.ActiveReports.Line
    Private WithEvents Caption7 As DataDynamics.ActiveReports.Label
    Private WithEvents Caption9 As DataDynamics.ActiveReports.Label
    Private WithEvents ConditionBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents PayeePicture As DataDynamics.ActiveReports.Picture
    Private WithEvents PayeeShape As DataDynamics.ActiveReports.Shape
    Private WithEvents ThaiHeaderLabel As DataDynamics.ActiveReports.Label


    Private Sub OnFetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        ' The count grows by 15 on every fetch, not by 1. If it starts at zero and
        ' intReceiptCounter is 40, fetches at 15 and 30 give records and the fetch at 45 ends the
        ' report. A counter of 0 or less ends the report on the first fetch.
        _fetchCount += 15
        If (_fetchCount > ReportContext.ActiveDocument.Settings.intReceiptCounter) Then
            eArgs.EOF = 1
        Else
            eArgs.EOF = 0
        End If
    End Sub

    Private Sub ToggleAlternateRow(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetailBand.Format
        ' The counter runs 1 up to ReceiptTax and then wraps. With ReceiptTax 3 and a start of 0,
        ' successive details get 1, 2, 3, 1. If ReceiptTax is 1 or less, the counter stays at 1
        ' once it is reached.
        If (_instanceCounter < ReportContext.ActiveDocument.Settings.ReceiptTax) Then
            _instanceCounter = _instanceCounter + 1
        Else
            _instanceCounter = 1
        End If

    End Sub

    Private Sub PageSetup()
        Dim g As PageSettings = Me.PageSettings
        g.Margins.Top = CSng(AppFlags.PrintMarginTop)
        g.Margins.Left = CSng(AppFlags.PrintMarginLeft)
        g.Margins.Right = CSng(AppFlags.PrintMarginRight)
        g.Margins.Bottom = CSng(AppFlags.PrintMarginBottom)
        ' Only EpsonPLQ20 gets the taller 8.6 inch sheet, and every other printer mode gets 8.27.
        ' The width is 5.83 in every mode.
        Select Case AppFlags.PrinterMode
            Case SystemReceiptPrinter.EpsonPLQ20
                g.PaperHeight = 8.6
            Case Else
                g.PaperHeight = 8.27
        End Select
        Me.PageSettings.PaperWidth = 5.83
        Select Case AppFlags.PrinterMode
            ' Only PaperTaxFull sets portrait orientation, a custom paper kind, and the paper
            ' source and copy count from the document settings. Other modes leave these at the
            ' report's existing values.
            Case SystemReceiptPrinter.PaperTaxFull
                g.Orientation = PageOrientation.Portrait
                Me.PageSettings.PaperKind = Printing.PaperKind.Custom
                Me.Printer.PaperSource = ReportContext.ActiveDocument.Settings.ReceiptTaxPaperSource
                Me.Printer.Copies = ReportContext.ActiveDocument.Settings.ReceiptTaxCopies

            Case Else

        End Select
    End Sub

    Private Sub ApplyPageSettings(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        ' Page setup runs before the clears, and all of this happens on ReportStart, before any
        ' data is fetched or any detail is formatted. The text boxes are therefore empty when
        ' report data starts to fill them.
        Call PageSetup()
        Call clearEnglish()
        Call clearThai()
        Call clearExcel()
    End Sub

    ''' <summary>
    ''' The company and receipt heading fields.
    ''' </summary>
    Private Sub clearEnglish()
        txtCompanyName.Text = ""
        txtCompanyInfo.Text = ""
        txtTaxNo.Text = ""
        txtReceiptNo.Text = ""
        txtReceiptDate.Text = ""
        txtReference.Text = ""
    End Sub

    ''' <summary>
    ''' The amounts spelled out in words.
    ''' </summary>
    Private Sub clearThai()
        txtAmountInWords.Text = ""
        txtTotalInWords.Text = ""
    End Sub

    ''' <summary>
    ''' The figures and the payment fields.
    ''' </summary>
    Private Sub clearExcel()
        txtSubTotal.Text = ""
        txtDiscount.Text = ""
        txtTax.Text = ""
        txtTax2.Text = ""
        txtNetTotal.Text = ""
        txtTotal.Text = ""
        txtPaid.Text = ""
        txtPaymentMode.Text = ""
        txtPaymentDetails.Text = ""
    End Sub
End Class
