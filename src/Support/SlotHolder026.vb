Namespace Global.Support
''' <summary>
''' Formats a value with a Visual Basic format string through Strings.Format. Apply, Call, Evaluate,
''' Execute and Run forward to Invoke unchanged.
''' </summary>
Friend NotInheritable Class SlotHolder026
    ''' <summary>
    ''' The value formatted with a format string (Format).
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Object, ByVal style As String) As String
        ' Numeric and date patterns follow the current culture. Under en-US, 1234.5 with
        ' "#,##0.00" gives "1,234.50", and "dd/MM/yyyy" writes a date day first.
        Return Strings.Format(value, style)
    End Function

    Friend Shared Function Apply(ByVal value As Object, ByVal style As String) As String
        Return Invoke(value, style)
    End Function

    Friend Shared Function [Call](ByVal value As Object, ByVal style As String) As String
        Return Invoke(value, style)
    End Function

    Friend Shared Function Evaluate(ByVal value As Object, ByVal style As String) As String
        Return Invoke(value, style)
    End Function

    Friend Shared Function Execute(ByVal value As Object, ByVal style As String) As String
        Return Invoke(value, style)
    End Function

    Friend Shared Function Run(ByVal value As Object, ByVal style As String) As String
        Return Invoke(value, style)
    End Function
End Class
End Namespace
