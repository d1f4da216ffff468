Namespace Global.Support
Friend NotInheritable Class SlotHolder108
    ''' <summary>
    ''' The system colour of a selected item's background (SystemColors.Highlight).
    ''' </summary>
    Friend Shared Function Create() As Color
        Return SystemColors.Highlight
    End Function

    Friend Shared Function Evaluate() As Color
        Return Create()
    End Function
End Class
End Namespace
