Namespace Global.Support
''' <summary>
''' The seven other functions (Apply, Call, Evaluate, Execute, InvokeShared, InvokeStatic, Run) only
''' forward to Invoke, so each gives the same result.
''' </summary>
Friend NotInheritable Class SelfHolder042
    ''' <summary>
    ''' The text without leading and trailing spaces; Nothing gives "" (Trim).
    ''' </summary>
    Friend Shared Function Invoke(ByVal text As String) As String
        ' Strings.Trim strips space characters only, not tabs or line breaks. For example, "  Tax
        ' " gives "Tax", but a trailing tab or line break stays in place.
        Return Strings.Trim(text)
    End Function

    Friend Shared Function Apply(ByVal text As String) As String
        Return Invoke(text)
    End Function

    Friend Shared Function [Call](ByVal text As String) As String
        Return Invoke(text)
    End Function

    Friend Shared Function Evaluate(ByVal text As String) As String
        Return Invoke(text)
    End Function

    Friend Shared Function Execute(ByVal text As String) As String
        Return Invoke(text)
    End Function

    Friend Shared Function InvokeShared(ByVal text As String) As String
        Return Invoke(text)
    End Function

    Friend Shared Function InvokeStatic(ByVal text As String) As String
        Return Invoke(text)
    End Function

    Friend Shared Function Run(ByVal text As String) As String
        Return Invoke(text)
    End Function
End Class
End Namespace
