Namespace Global.Support
Friend NotInheritable Class Holder009
    ''' <summary>
    ''' Shows or hides the control.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal control As Object, ByVal visible As Boolean)
        ' Because control is typed Object, this assignment is late-bound. An object without a
        ' Visible property fails only at run time.
        control.Visible = visible
    End Sub

    ''' <summary>
    ''' Apply and Run each forward unchanged to Invoke.
    ''' </summary>
    Friend Shared Sub Apply(ByVal control As Object, ByVal visible As Boolean)
        Invoke(control, visible)
    End Sub

    Friend Shared Sub Run(ByVal control As Object, ByVal visible As Boolean)
        Invoke(control, visible)
    End Sub
End Class
End Namespace
