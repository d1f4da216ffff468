Namespace Global.Support
''' <summary>
''' Joins exactly four texts into one, in argument order. Apply, Call, Execute and Run all forward
''' to Invoke, so they give identical results.
''' </summary>
Friend NotInheritable Class SharedHolder138
    ''' <summary>
    ''' The four texts joined.
    ''' </summary>
    Friend Shared Function Invoke(ByVal first As String, ByVal second As String, ByVal third As String, ByVal fourth As String) As String
        ' Any of the four may be Nothing and is then left out, so ("INV", "-", Nothing, "07")
        ' gives "INV-07". If all four are Nothing the result is "", never Nothing.
        Return String.Concat(first, second, third, fourth)
    End Function

    Friend Shared Function Apply(ByVal first As String, ByVal second As String, ByVal third As String, ByVal fourth As String) As String
        Return Invoke(first, second, third, fourth)
    End Function

    Friend Shared Function [Call](ByVal first As String, ByVal second As String, ByVal third As String, ByVal fourth As String) As String
        Return Invoke(first, second, third, fourth)
    End Function

    Friend Shared Function Execute(ByVal first As String, ByVal second As String, ByVal third As String, ByVal fourth As String) As String
        Return Invoke(first, second, third, fourth)
    End Function

    Friend Shared Function Run(ByVal first As String, ByVal second As String, ByVal third As String, ByVal fourth As String) As String
        Return Invoke(first, second, third, fourth)
    End Function
End Class
End Namespace
