Namespace Global.Support
Friend NotInheritable Class SelectionColorGetter
    ''' <summary>
    ''' The system colour of a selected item's background (SystemColors.Highlight).
    ''' </summary>
    Friend Shared Function Create() As Color
        Return SystemColors.Highlight
    End Function
End Class
End Namespace
