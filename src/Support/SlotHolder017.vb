Namespace Global.Support
Friend NotInheritable Class SlotHolder017
    ''' <summary>
    ''' The date as text in the current culture's general form (CStr), which a date conversion
    ''' reads back.
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Date) As String
        Return CStr(value)
    End Function

    Friend Shared Function Run(ByVal value As Date) As String
        Return Invoke(value)
    End Function
End Class
End Namespace
