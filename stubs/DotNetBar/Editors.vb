' Stand-in for DevComponents.Editors.DateTimeAdv and DevComponents.AdvTree, which no registry here
' serves. The program names them only in Imports; each is the matching Windows Forms control.
Namespace DevComponents.Editors
    Public Class DateTimeAdv
        Inherits DateTimePicker
    End Class
End Namespace

Namespace DevComponents
    Public Class AdvTree
        Inherits TreeView
    End Class
End Namespace
