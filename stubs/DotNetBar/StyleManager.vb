' Stand-in for DevComponents.DotNetBar.StyleManager, which no registry here serves:
' it keeps the style that the code sets; drawing does not change with it.
Namespace DevComponents.DotNetBar
    Public Class StyleManager
        Inherits System.ComponentModel.Component

        Public Sub New()
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property ManagerStyle As eStyle = eStyle.Office2007Blue

        ''' <summary>The same style as ManagerStyle, under the name some callers use.</summary>
        Public Property Style As eStyle
            Get
                Return ManagerStyle
            End Get
            Set(value As eStyle)
                ManagerStyle = value
            End Set
        End Property
    End Class
End Namespace
