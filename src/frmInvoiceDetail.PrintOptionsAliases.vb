''' <summary>
''' The invoice window's paper size box and item grid under the names the 5-layer receipt reads
''' them by, as the print options window (ReportContext PrintOptionsForm): the grid's lines are the
''' records it prints.
''' </summary>
Partial Public Class frmInvoiceDetail
    Public ReadOnly Property PaperSizeBox As System.Windows.Forms.ComboBox
        Get
            Return _paperSizeComboBox
        End Get
    End Property

    Public ReadOnly Property RecordLimitBox As System.Windows.Forms.DataGridView
        Get
            Return _dataGridView
        End Get
    End Property
End Class
