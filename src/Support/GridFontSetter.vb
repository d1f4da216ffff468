Namespace Global.Support
Friend NotInheritable Class GridFontSetter
    ''' <summary>
    ''' Sets the grid's Font.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal grid As DataGridView, ByVal font As Font)
        grid.Font = font
    End Sub
End Class
End Namespace
