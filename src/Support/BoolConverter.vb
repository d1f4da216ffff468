Namespace Global.Support
''' <summary>
''' Gives one answer under five names: Apply, Execute, Run and ToBoolean each pass straight to
''' Invoke, so all five always agree.
''' </summary>
Friend NotInheritable Class BoolConverter
    ''' <summary>
    ''' Whether the check box is ticked.
    ''' </summary>
    Friend Shared Function Invoke(ByVal box As Object) As Boolean
        ' Checked is read late-bound because the box is typed Object, so any object with a Checked
        ' property works.
        Return box.Checked
    End Function

    Friend Shared Function Apply(ByVal box As Object) As Boolean
        Return Invoke(box)
    End Function

    Friend Shared Function Execute(ByVal box As Object) As Boolean
        Return Invoke(box)
    End Function

    Friend Shared Function Run(ByVal box As Object) As Boolean
        Return Invoke(box)
    End Function

    Friend Shared Function ToBoolean(ByVal box As Object) As Boolean
        Return Invoke(box)
    End Function
End Class
End Namespace
