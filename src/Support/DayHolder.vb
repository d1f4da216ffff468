Namespace Global.Support
''' <summary>
''' Joins two texts; every other method here passes both arguments to Invoke unchanged, so all eight
''' methods give the same result.
''' </summary>
Friend NotInheritable Class DayHolder
    ''' <summary>
    ''' The two texts joined.
    ''' </summary>
    Friend Shared Function Invoke(ByVal first As String, ByVal second As String) As String
        ' String.Concat reads Nothing as empty text: Concat(Nothing, "12") gives "12", and two
        ' Nothings give "", never Nothing, so callers need no null check on the result.
        Return String.Concat(first, second)
    End Function

    Friend Shared Function Apply(ByVal first As String, ByVal second As String) As String
        Return Invoke(first, second)
    End Function

    ''' <summary>
    ''' Call is written in brackets because it is a Visual Basic keyword.
    ''' </summary>
    Friend Shared Function [Call](ByVal first As String, ByVal second As String) As String
        Return Invoke(first, second)
    End Function

    Friend Shared Function Evaluate(ByVal first As String, ByVal second As String) As String
        Return Invoke(first, second)
    End Function

    Friend Shared Function Execute(ByVal first As String, ByVal second As String) As String
        Return Invoke(first, second)
    End Function

    Friend Shared Function InvokeShared(ByVal first As String, ByVal second As String) As String
        Return Invoke(first, second)
    End Function

    Friend Shared Function InvokeStatic(ByVal first As String, ByVal second As String) As String
        Return Invoke(first, second)
    End Function

    Friend Shared Function Run(ByVal first As String, ByVal second As String) As String
        Return Invoke(first, second)
    End Function
End Class
End Namespace
