Namespace Global.Support
''' <summary>
''' Apply, Execute and Run forward to Invoke, so all four give the same code.
''' </summary>
Friend NotInheritable Class InstanceHolder023
    ''' <summary>
    ''' The character code (AscW) of the key that was pressed.
    ''' </summary>
    Friend Shared Function Invoke(ByVal e As KeyPressEventArgs) As Integer
        ' AscW gives the character's UTF-16 code, for example 8 for Backspace and 48 for the digit
        ' 0.
        Return AscW(e.KeyChar)
    End Function

    Friend Shared Function Apply(ByVal e As KeyPressEventArgs) As Integer
        Return Invoke(e)
    End Function

    Friend Shared Function Execute(ByVal e As KeyPressEventArgs) As Integer
        Return Invoke(e)
    End Function

    Friend Shared Function Run(ByVal e As KeyPressEventArgs) As Integer
        Return Invoke(e)
    End Function
End Class
End Namespace
