Namespace Global.Support
''' <summary>
''' Apply, Call, Evaluate, Execute and Run forward to Invoke, so all six join the texts the same
''' way.
''' </summary>
Friend NotInheritable Class InstanceHolder095
    ''' <summary>
    ''' The three texts joined.
    ''' </summary>
    Friend Shared Function Invoke(ByVal first As String, ByVal second As String, ByVal third As String) As String
        ' String.Concat joins the parts in order with no separator and treats Nothing as empty
        ' text, so ("A", Nothing, "B") gives "AB", and three Nothing values give an empty string,
        ' never Nothing.
        Return String.Concat(first, second, third)
    End Function

    Friend Shared Function Apply(ByVal first As String, ByVal second As String, ByVal third As String) As String
        Return Invoke(first, second, third)
    End Function

    Friend Shared Function [Call](ByVal first As String, ByVal second As String, ByVal third As String) As String
        Return Invoke(first, second, third)
    End Function

    Friend Shared Function Evaluate(ByVal first As String, ByVal second As String, ByVal third As String) As String
        Return Invoke(first, second, third)
    End Function

    Friend Shared Function Execute(ByVal first As String, ByVal second As String, ByVal third As String) As String
        Return Invoke(first, second, third)
    End Function

    Friend Shared Function Run(ByVal first As String, ByVal second As String, ByVal third As String) As String
        Return Invoke(first, second, third)
    End Function
End Class
End Namespace
