Namespace Global.Support
Friend NotInheritable Class RowHeaderSelectionColorGetter
    ''' <summary>
    ''' The selection colour of a grid's row headers, the one HighlightColorGetter gives the other grids.
    ''' </summary>
    Friend Shared Function Evaluate() As Color
        Return HighlightColorGetter.Create()
    End Function
End Class
End Namespace
