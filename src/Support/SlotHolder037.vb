Namespace Global.Support
Friend NotInheritable Class SlotHolder037
    ''' <summary>
    ''' The text as a Byte (CByte: throws outside 0 to 255).
    ''' </summary>
    Friend Shared Function Invoke(ByVal text As String) As Byte
        Return CByte(text)
    End Function

    Friend Shared Function InvokeShared(ByVal text As String) As Byte
        Return Invoke(text)
    End Function

    Friend Shared Function InvokeStatic(ByVal text As String) As Byte
        Return Invoke(text)
    End Function

    Friend Shared Function Run(ByVal text As String) As Byte
        Return Invoke(text)
    End Function
End Class
End Namespace
