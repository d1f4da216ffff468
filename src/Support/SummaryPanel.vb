Namespace Global.Support
''' <summary>
''' Sets the background colour that grid cells using a cell style take while selected. Apply and Run
''' forward to Invoke.
''' </summary>
Friend NotInheritable Class SummaryPanel
    ''' <summary>
    ''' Sets the cell style's SelectionBackColor.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal style As DataGridViewCellStyle, ByVal color As Color)
        ' Color.Empty leaves this colour unset, so it is inherited.
        style.SelectionBackColor = color
    End Sub

    Friend Shared Sub Apply(ByVal style As DataGridViewCellStyle, ByVal color As Color)
        Invoke(style, color)
    End Sub

    Friend Shared Sub Run(ByVal style As DataGridViewCellStyle, ByVal color As Color)
        Invoke(style, color)
    End Sub
End Class
End Namespace
