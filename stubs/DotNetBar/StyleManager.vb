' Stand-in for DevComponents.DotNetBar.StyleManager, which no registry here serves:
' it keeps the style that the code sets; drawing does not change with it.
Namespace DevComponents.DotNetBar
    Public Class StyleManager
        Inherits System.ComponentModel.Component
    End Class
End Namespace
