Namespace Global.Support
Friend NotInheritable Class GeneralDateTextConverter
    ''' <summary>
    ''' The date as text in the current culture's general form (CStr), which a date conversion
    ''' reads back.
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Date) As String
        Return CStr(value)
    End Function
End Class
End Namespace
