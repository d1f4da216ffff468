Namespace Global.Support
Friend NotInheritable Class ReminderQueue
    ''' <summary>
    ''' The program's open windows (Application.OpenForms).
    ''' </summary>
    Friend Shared Function Invoke() As FormCollection
        Return Application.OpenForms
    End Function

    Friend Shared Function [Call]() As FormCollection
        Return Invoke()
    End Function

    Friend Shared Function InvokeStatic() As FormCollection
        Return Invoke()
    End Function

    Friend Shared Function Run() As FormCollection
        Return Invoke()
    End Function
End Class
End Namespace
