' Stand-in for the DevExpress.XtraBars and DevExpress.LookAndFeel namespaces (DevExpress WinForms),
' which no registry here serves: the arguments of a bar item click, and look-and-feel settings that
' keep their value and change nothing else.
Namespace DevExpress.XtraBars
    Public Class ItemClickEventArgs
        Inherits EventArgs
    End Class
End Namespace

Namespace DevExpress.LookAndFeel
    Public Class UserLookAndFeel
        Public Property SkinName As String = String.Empty
        Public Property UseDefaultLookAndFeel As Boolean = True
    End Class
End Namespace
