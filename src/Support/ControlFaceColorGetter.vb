Namespace Global.Support
Friend NotInheritable Class ControlFaceColorGetter
    ''' <summary>
    ''' The system colour of a control's face (SystemColors.Control).
    ''' </summary>
    Friend Shared Function Invoke() As Color
        Return SystemColors.Control
    End Function
End Class
End Namespace
