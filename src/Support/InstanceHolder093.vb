Namespace Global.Support
''' <summary>
''' Apply, Call, Execute and Run forward to Invoke, so all five format a date the same way.
''' </summary>
Friend NotInheritable Class InstanceHolder093
    ''' <summary>
    ''' The date as text in the named format (FormatDateTime).
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Date, ByVal format As DateFormat) As String
        ' FormatDateTime uses the current culture's patterns, so the text varies with regional
        ' settings, and GeneralDate leaves out a zero time part, so a date at midnight gives only
        ' the date.
        Return Strings.FormatDateTime(value, format)
    End Function

    Friend Shared Function Apply(ByVal value As Date, ByVal format As DateFormat) As String
        Return Invoke(value, format)
    End Function

    Friend Shared Function [Call](ByVal value As Date, ByVal format As DateFormat) As String
        Return Invoke(value, format)
    End Function

    Friend Shared Function Execute(ByVal value As Date, ByVal format As DateFormat) As String
        Return Invoke(value, format)
    End Function

    Friend Shared Function Run(ByVal value As Date, ByVal format As DateFormat) As String
        Return Invoke(value, format)
    End Function
End Class
End Namespace
