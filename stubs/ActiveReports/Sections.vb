' Stand-in for the report sections of DataDynamics.ActiveReports (PageHeader, Detail, PageFooter,
' GroupHeader, GroupFooter): bands that hold controls and raise Format and BeforePrint each time
' the report places them. Heights are in inches.
Namespace DataDynamics.ActiveReports

    Public Enum ColumnDirection
        AcrossDown
    End Enum

    Public MustInherit Class Section
        Inherits System.ComponentModel.Component

        Public Event Format As EventHandler
        Public Event BeforePrint As EventHandler

        Private ReadOnly _controls As New List(Of ARControl)

        Public Property Name As String
        Public Property Height As Single

        Public ReadOnly Property Controls As List(Of ARControl)
            Get
                Return _controls
            End Get
        End Property

        Friend Sub OnFormat()
            RaiseEvent Format(Me, EventArgs.Empty)
        End Sub

        Friend Sub OnBeforePrint()
            RaiseEvent BeforePrint(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class PageHeader
        Inherits Section
    End Class

    Public Class PageFooter
        Inherits Section
    End Class

    Public Class GroupHeader
        Inherits Section
    End Class

    Public Class GroupFooter
        Inherits Section
    End Class

    Public Class Detail
        Inherits Section

        Public Property ColumnCount As Integer = 1
        Public Property ColumnDirection As ColumnDirection
        Public Property ColumnSpacing As Single
        Public Property KeepTogether As Boolean
    End Class

End Namespace
