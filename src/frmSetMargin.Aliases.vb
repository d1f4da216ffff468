Partial Class frmSetMargin
    ' The four margin boxes under the names that the 5-layer and 6-layer receipts read them by.
    Friend ReadOnly Property MarginControl1 As System.Windows.Forms.NumericUpDown
        Get
            Return Top5Layer1Input
        End Get
    End Property

    Friend ReadOnly Property MarginControl2 As System.Windows.Forms.NumericUpDown
        Get
            Return Top5Layer2Input
        End Get
    End Property

    Friend ReadOnly Property MarginControl3 As System.Windows.Forms.NumericUpDown
        Get
            Return Top6Layer1Input
        End Get
    End Property

    Friend ReadOnly Property MarginControl4 As System.Windows.Forms.NumericUpDown
        Get
            Return Top6Layer2Input
        End Get
    End Property
End Class
