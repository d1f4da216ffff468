Namespace Global.Support
Friend NotInheritable Class EnabledStateReader
    ''' <summary>
    ''' Whether the control is enabled.
    ''' </summary>
    Friend Shared Function Invoke(ByVal control As Control) As Boolean
        Return control.Enabled
    End Function
End Class
End Namespace
