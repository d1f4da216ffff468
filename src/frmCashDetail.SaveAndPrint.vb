Imports Support

Partial Public Class frmCashDetail
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The cash save: the tender window takes the cash given; a tender that is not canceled saves
    ''' the sale, and its print buttons then open the slip window for it.
    ''' </summary>
    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        Using tender As New frmCheckBill()
            tender.ShowDialog(Me)
        End Using
        If DatabaseModule.IsCanceled Then Exit Sub
        SaveCashDetailClick(sender, e)
        If AppFlags.IsPrintRequested Then PrintButton_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Opens the slip window for this sale; the slip's PDF takes the sale's number as its name, and
    ''' the cash receipts read the sale's lines and its number and date from this window, which is
    ''' also the document they print (Current).
    ''' </summary>
    Private Sub PrintButton_Click(sender As Object, e As EventArgs) Handles PrintButton.Click
        THU_TIEN_MATHANG_TAXINVOICEXML.ChungTus.Clear()
        THU_TIEN_MATHANG_TAXINVOICEXML.ChungTus.Add(New THU_TIEN_MATHANG_TAXINVOICEXML.ChungTu With {.shdon = CStr(_savedId)})
        ReportContext.ActiveDocument.ReceiptData = DetailGrid
        ReportContext.ActiveDocument.frmRecibo = Me
        ReportContext.ActiveDocument.Current = Me
        PrintSlipFormHolder.PrintSlipForm = New frmPrintSlip()
        PrintSlipFormHolder.PrintSlipForm.Show()
    End Sub

    Private Sub CancelButton2_Click(sender As Object, e As EventArgs) Handles CancelButton2.Click
        Me.Close()
    End Sub
End Class
