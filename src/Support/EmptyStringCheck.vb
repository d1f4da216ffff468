Namespace Global.Support
''' <summary>
''' Measures the length of a text; the seven other methods pass the text straight to Invoke, so all
''' eight give the same count.
''' </summary>
Friend NotInheritable Class EmptyStringCheck
    ''' <summary>
    ''' The length of the text; Nothing gives 0 (Len).
    ''' </summary>
    Friend Shared Function Invoke(ByVal text As String) As Integer
        ' Strings.Len counts characters, so "ab" gives 2; since "" and Nothing both give 0, a
        ' caller testing for 0 treats missing and empty text alike.
        Return Strings.Len(text)
    End Function

    Friend Shared Function Apply(ByVal text As String) As Integer
        Return Invoke(text)
    End Function

    Friend Shared Function [Call](ByVal text As String) As Integer
        Return Invoke(text)
    End Function

    Friend Shared Function Evaluate(ByVal text As String) As Integer
        Return Invoke(text)
    End Function

    Friend Shared Function Execute(ByVal text As String) As Integer
        Return Invoke(text)
    End Function

    Friend Shared Function InvokeShared(ByVal text As String) As Integer
        Return Invoke(text)
    End Function

    Friend Shared Function InvokeStatic(ByVal text As String) As Integer
        Return Invoke(text)
    End Function

    Friend Shared Function Run(ByVal text As String) As Integer
        Return Invoke(text)
    End Function
End Class
End Namespace
