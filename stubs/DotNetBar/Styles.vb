' Stand-in for the style objects of DevComponents DotNetBar (BackgroundStyle, PanelEx.Style,
' tile styles), which no registry here serves: they keep the values that the code sets and
' change nothing in the drawing.
Namespace DevComponents.DotNetBar
    Public Class ElementStyle
        Public Property CornerType As eCornerType = eCornerType.Inherit
        Public Property BackColor As Color = Color.Empty
        Public Property BackColor2 As Color = Color.Empty
        Public Property BackColorGradientAngle As Integer
        Public Property TextColor As Color = Color.Empty
        Public Property PaddingLeft As Integer
        Public Property PaddingRight As Integer
        Public Property PaddingTop As Integer
        Public Property PaddingBottom As Integer
    End Class

    Public Class ItemStyleColor
        Public Property Color As Color = Color.Empty
        Public Property ColorSchemePart As eColorSchemePart = eColorSchemePart.None
    End Class

    Public Class ItemStyle
        Public Property Alignment As StringAlignment = StringAlignment.Near
        Public ReadOnly Property BackColor1 As New ItemStyleColor()
        Public ReadOnly Property BorderColor As New ItemStyleColor()
        Public ReadOnly Property ForeColor As New ItemStyleColor()
        Public Property Border As eBorderType = eBorderType.None
        Public Property GradientAngle As Integer
    End Class
End Namespace
