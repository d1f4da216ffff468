Namespace Global.Support
Friend NotInheritable Class Holder114
    ''' <summary>
    ''' Resets the control's text.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal control As Control)
        control.ResetText()
    End Sub

    Friend Shared Sub Apply(ByVal control As Control)
        Invoke(control)
    End Sub

    Friend Shared Sub Execute(ByVal control As Control)
        Invoke(control)
    End Sub

    Friend Shared Sub Run(ByVal control As Control)
        Invoke(control)
    End Sub
End Class
End Namespace
