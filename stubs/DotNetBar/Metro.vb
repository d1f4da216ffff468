' Stand-in for the Metro items of DevComponents DotNetBar (MetroToolbar, MetroTileItem,
' eMetroTileColor), which no registry here serves. The toolbar shows its items on a strip along its
' top; a tile is a button of its TileSize.
Namespace DevComponents.DotNetBar.Metro
    Public Enum eMetroTileColor
        [Default]
        Blue
        Cyan
        Lime
    End Enum

    ''' <summary>A tool bar: items on a strip at the top; child controls fill the space below.</summary>
    Public Class MetroToolbar
        Inherits ItemControl

        Public Sub New()
            MyBase.New(New ToolStrip())
        End Sub

        Public Property Expanded As Boolean
        Public Property CanCustomize As Boolean = True
        Public Property DrawFocusRectangle As Boolean = True
    End Class

    Public Class MetroTileItem
        Inherits ButtonItem

        Private _tileSize As New Size(150, 75)

        Public Property TitleText As String = ""
        Public Property TileColor As eMetroTileColor = eMetroTileColor.Default
        Public Property SymbolColor As Color = Color.Empty
        Public Property ImageIndent As Point
        Public Property ImageTextAlignment As ContentAlignment = ContentAlignment.MiddleCenter
        Public ReadOnly Property TileStyle As New ElementStyle()

        Public Property TileSize As Size
            Get
                Return _tileSize
            End Get
            Set(value As Size)
                _tileSize = value
                UpdateViews()
            End Set
        End Property

        Protected Overrides Sub ApplyTo(view As ToolStripItem)
            MyBase.ApplyTo(view)
            If TypeOf view Is ToolStripButton Then
                view.AutoSize = False
                view.Size = _tileSize
                view.TextImageRelation = TextImageRelation.ImageAboveText
            End If
        End Sub
    End Class
End Namespace
