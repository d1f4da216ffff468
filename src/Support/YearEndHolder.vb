Namespace Global.Support
Friend NotInheritable Class YearEndHolder
    ''' <summary>
    ''' The system colour of a control's face (SystemColors.Control).
    ''' </summary>
    Friend Shared Function Invoke() As Color
        Return SystemColors.Control
    End Function

    Friend Shared Function Apply() As Color
        Return Invoke()
    End Function

    Friend Shared Function InvokeStatic() As Color
        Return Invoke()
    End Function

    Friend Shared Function Run() As Color
        Return Invoke()
    End Function
End Class
End Namespace
