Namespace Global.Support
''' <summary>
''' Apply and Run forward to Invoke.
''' </summary>
Friend NotInheritable Class InstanceHolder115
    ''' <summary>
    ''' The date picker's value.
    ''' </summary>
    Friend Shared Function Invoke(ByVal picker As Object) As Date
        ' Late bound: Value is converted to Date on return, so a picker whose Value can't convert
        ' fails at run time.
        Return picker.Value
    End Function

    Friend Shared Function Apply(ByVal picker As Object) As Date
        Return Invoke(picker)
    End Function

    Friend Shared Function Run(ByVal picker As Object) As Date
        Return Invoke(picker)
    End Function
End Class
End Namespace
