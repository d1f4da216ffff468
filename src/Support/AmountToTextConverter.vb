Namespace Global.Support
Friend NotInheritable Class AmountToTextConverter
    ''' <summary>
    ''' The amount as text, in the shortest form (CStr), ready to be spelled out.
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Double) As String
        Return CStr(value)
    End Function
End Class
End Namespace
