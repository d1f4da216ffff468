' Stand-in for DevComponents.Editors.DateTimeAdv and DevComponents.AdvTree, which no registry here
' serves. The program names DateTimeAdv only in Imports, as a namespace; no type of it is used, so
' it holds none (a class of that name would bring its members into scope of the files that import
' it). AdvTree is the matching Windows Forms control.
Namespace DevComponents
    Public Class AdvTree
        Inherits TreeView
    End Class
End Namespace
