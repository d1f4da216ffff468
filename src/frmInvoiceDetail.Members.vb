Imports Support

Partial Public Class frmInvoiceDetail

    ''' <summary>
    ''' The field's text, or "" for a database null or Nothing.
    ''' </summary>
    Private Function ConvertNulltoEmptyString(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value)
    End Function

    ''' <summary>
    ''' Adds up the grid's line values into the net total, takes off the discount (a percent of the
    ''' net when the percent choice is set, shown in the discount box; else the amount typed there)
    ''' and the special discount, works out the tax at the rate in the tax rate box (taken out of
    ''' the amount when VAT is included, added to it otherwise) and adds the round-off to the grand
    ''' total.
    ''' </summary>
    Private Sub RecalculateTotals()
        Dim net As Double = 0
        For Each row As DataGridViewRow In _dataGridView.Rows
            If row.IsNewRow Then Continue For
            Dim cell As Object = row.Cells(col_GrossValue.Index).Value
            If cell IsNot Nothing AndAlso IsNumeric(cell) Then net += CDbl(cell)
        Next
        If _discountPercentRadio.Checked Then _discountTextBox.Text = Format(net * Val(_discountPercentTextBox.Text) / 100, "0.00")
        Dim taxable As Double = net - Val(_discountTextBox.Text) - Val(_specialDiscountTextBox.Text)
        Dim rate As Double = Val(_vatRateTextBox.Text)
        Dim tax As Double = If(_vatIncludeCheckBox.Checked, taxable * rate / (100 + rate), taxable * rate / 100)
        _netTotalTextBox.Text = Format(net, "0.00")
        _vatTextBox.Text = Format(tax, "0.00")
        _grandTotalTextBox.Text = Format(taxable + If(_vatIncludeCheckBox.Checked, 0, tax) + Val(txtRoundOff.Text), "0.00")
    End Sub

    ''' <summary>
    ''' The mode the window was opened in; in VIEW mode nothing is exported.
    ''' </summary>
    Friend Mode As enuFormAction

    ''' <summary>
    ''' Set when a lookup box is cleared, so Tab moves on without the box holding the focus.
    ''' </summary>
    Private UnobstructedTabkey As Boolean

    ''' <summary>
    ''' True when the lines come from the payment and receipt item rates; then only quantity and
    ''' unit price edits recalculate a line.
    ''' </summary>
    Private blnFromPayReceItemRates As Boolean

    ''' <summary>
    ''' The font and size of the item grid.
    ''' </summary>
    Private ReadOnly MasterFont As String = SystemFonts.DefaultFont.Name
    Private ReadOnly gFontSize As Single = SystemFonts.DefaultFont.Size

    ''' <summary>
    ''' The column texts of the delete and document button columns. Their buttons show each cell's
    ''' own value, so the column texts stay empty.
    ''' </summary>
    Private ReadOnly hlpDeleteRow As String = String.Empty
    Private ReadOnly hlpDocument As String = String.Empty

    ''' <summary>
    ''' The receipt of the invoice: its number (the invoice number box) and whether it was paid
    ''' online ("Y").
    ''' </summary>
    Private ReadOnly Property mstrReceiptNo As String
        Get
            Return _invoiceIdTextBox.Text
        End Get
    End Property
    Private IsPaidOnline As String

    ''' <summary>
    ''' Whether the signed-in user may print a proforma or a receipt: the user's right to view and
    ''' print this window's documents.
    ''' </summary>
    Private ReadOnly Property mblnIsProformaPrintAllowed As Boolean
        Get
            Return SecurityActionAllowed(Name, VIEW_METHOD)
        End Get
    End Property
    Private ReadOnly Property mblnIsReceiptPrintAllowed As Boolean
        Get
            Return SecurityActionAllowed(Name, VIEW_METHOD)
        End Get
    End Property

    ''' <summary>
    ''' The first two characters of the program's receipt numbers: those of the number that the
    ''' settings give a new invoice.
    ''' </summary>
    Private ReadOnly Property gstrRcModifier As String
        Get
            Return Strings.Left(CStr(RecordStore.Product.NextInvoiceNo), 2)
        End Get
    End Property

    ''' <summary>
    ''' The message shown when the user may not print a receipt. The program's files hold no value
    ''' for it, so it is empty.
    ''' </summary>
    Private ReadOnly gstrNoRights As String = String.Empty

    ''' <summary>
    ''' How many copies of a receipt print, and whether the receipt layouts print several copies on
    ''' one page (giReceiptMultiCopyYes), as the receipt settings give it.
    ''' </summary>
    Private giReceiptInvoiceCopies As Integer
    Private ReadOnly Property giReceiptMultiCopy As Byte
        Get
            Return RecordStore.Product.ReceiptMultiCopy
        End Get
    End Property
    Private Const giReceiptMultiCopyYes As Byte = ClsEnum.Yes

    ''' <summary>
    ''' The invoice type of a proforma invoice.
    ''' </summary>
    Private Const giProformaInvoiceType As Integer = 1

    ''' <summary>
    ''' The paper sizes of the receipt settings (PrintSize). The A5 invoice sizes are the A5 paper
    ''' sizes under the invoice's name.
    ''' </summary>
    Private Const giPaperA4 As Integer = 0
    Private Const giPaperA5 As Integer = 1
    Private Const giPaperA5LC As Integer = 2
    Private Const giPaperPOS As Integer = 3
    Private Const giPaperPOSLC As Integer = 4
    Private Const giInvoiceA5 As Integer = giPaperA5
    Private Const giInvoiceA5LC As Integer = giPaperA5LC

    ''' <summary>
    ''' The copy layouts of the receipt settings (DefaultPrtCopies, DefaultRcPrtCopies): a POS
    ''' receipt's one or two copies, and which of the standard, duplicate and triplicate copies
    ''' print. A paper size stands for the plain layout of that paper.
    ''' </summary>
    Private Const giPosReceiptNoOfCopies1 As Integer = 1
    Private Const giPosReceiptNoOfCopies2 As Integer = 2
    Private Const giReceiptStandard As Integer = 5
    Private Const giReceiptDuplicate As Integer = 6
    Private Const giReceiptTriplicate As Integer = 7
    Private Const giReceiptStandardDuplicate As Integer = 8
    Private Const giReceiptStandardTriplicate As Integer = 9
    Private Const giReceiptDuplicateTriplicate As Integer = 10
    Private Const giReceiptStandardDuplicateTriplicate As Integer = 11

    ''' <summary>
    ''' With flag Yes the key is taken (it does not reach the box) and the focus moves to the next
    ''' control in tab order; with No the key goes on to the box.
    ''' </summary>
    Private Sub KeyPressOver(ByVal e As KeyEventArgs, ByVal flag As Byte)
        If flag = ClsEnum.Yes Then
            e.SuppressKeyPress = True
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        End If
    End Sub

    Private Sub KeyPressOver(ByVal e As KeyPressEventArgs, ByVal flag As Byte)
        If flag = ClsEnum.Yes Then
            e.Handled = True
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        End If
    End Sub

    ''' <summary>
    ''' Plays the sound file, when there is one.
    ''' </summary>
    Private Sub PlaySound(ByVal soundFile As String)
        If soundFile <> "" AndAlso IO.File.Exists(soundFile) Then
            Using player As New System.Media.SoundPlayer(soundFile)
                player.Play()
            End Using
        End If
    End Sub

    ''' <summary>
    ''' The values of a settings procedure, in order, as the procedure's parameters.
    ''' </summary>
    Private Function GetParameters(ByVal ParamArray values() As Object) As Object()
        Return values
    End Function

    ''' <summary>
    ''' Writes a line's tax into its tax amount cell (col_TaxAmt): the A bill value at its rate,
    ''' the PR bill value at its rate, and the additional tax.
    ''' </summary>
    Private Sub CalcTax(ByVal rowIndex As Integer, ByVal aBillValue As Double, ByVal aBillRate As Double, ByVal additionalTax As Object, ByVal prBillValue As Double, ByVal prBillRate As Double)
        Dim tax As Double = aBillValue * aBillRate / 100 + prBillValue * prBillRate / 100 + Val(ConvertNulltoEmptyString(additionalTax))
        _dataGridView.Item("col_TaxAmt", rowIndex).Value = Math.Round(tax, 2)
    End Sub

    ''' <summary>
    ''' Takes the print preview off the window before a receipt layout prints, so the receipt is not
    ''' drawn over the one shown.
    ''' </summary>
    Private Sub RemoveControl(ByVal form As frmInvoiceDetail)
        form._viewerOne.Document = Nothing
    End Sub

    ''' <summary>
    ''' The invoice's entries as the receipts read them: one row per line with its serial number,
    ''' quantity, rate and amount.
    ''' </summary>
    Public Class InvoiceEntryDataTable
        Inherits DataTable

        Public Sub New()
            Columns.Add("InvoiceSrNo", GetType(Integer))
            Columns.Add("InvoiceQuantity", GetType(Decimal))
            Columns.Add("InvoiceItemRate", GetType(Decimal))
            Columns.Add("InvoiceItemAmount", GetType(Decimal))
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As InvoiceEntryRow
            Get
                Return CType(Rows(index), InvoiceEntryRow)
            End Get
        End Property

        Protected Overrides Function GetRowType() As Type
            Return GetType(InvoiceEntryRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New InvoiceEntryRow(builder)
        End Function
    End Class

    Public Class InvoiceEntryRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property InvoiceSrNo As Integer
            Get
                Return CInt(Me("InvoiceSrNo"))
            End Get
            Set(ByVal value As Integer)
                Me("InvoiceSrNo") = value
            End Set
        End Property

        Public Property InvoiceQuantity As Decimal
            Get
                Return CDec(Me("InvoiceQuantity"))
            End Get
            Set(ByVal value As Decimal)
                Me("InvoiceQuantity") = value
            End Set
        End Property

        Public Property InvoiceItemRate As Decimal
            Get
                Return CDec(Me("InvoiceItemRate"))
            End Get
            Set(ByVal value As Decimal)
                Me("InvoiceItemRate") = value
            End Set
        End Property

        Public Property InvoiceItemAmount As Decimal
            Get
                Return CDec(Me("InvoiceItemAmount"))
            End Get
            Set(ByVal value As Decimal)
                Me("InvoiceItemAmount") = value
            End Set
        End Property
    End Class
End Class
