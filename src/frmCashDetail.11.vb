Partial Public Class frmCashDetail
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' What the A4 cash receipt prints for each line: the item code with its name (IncludeCode)
    ''' and the amount as a formatted number (IncludeAmount).
    ''' </summary>
    Friend IncludeCode As Boolean
    Friend IncludeAmount As Boolean

End Class
