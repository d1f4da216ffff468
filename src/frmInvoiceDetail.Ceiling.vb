' Rounds a decimal up to the nearest multiple of a step, which defaults to one.
Imports DevExpress.XtraEditors

Partial Public Class frmInvoiceDetail
    Inherits System.Windows.Forms.Form

    Public Function Ceiling(ByVal value As Decimal, Optional ByVal nearest As Decimal = 1) As Decimal
        Dim max As Decimal = value / nearest
        max = max - (max Mod 1)
        ' For example, 7.2 with step 0.5 gives 14.4, truncated to 14, so the result is 15 × 0.5 =
        ' 7.5.
        Return If(((value / nearest) - max <= 0), max, max + 1) * nearest
    End Function
End Class
