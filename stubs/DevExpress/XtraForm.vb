' Stand-in for DevExpress.XtraEditors.XtraForm (DevExpress WinForms), which no registry here serves:
' a plain Windows Forms Form.
Namespace DevExpress.XtraEditors
    Public Class XtraForm
        Inherits System.Windows.Forms.Form
    End Class
End Namespace
