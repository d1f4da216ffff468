Namespace Global.Support
''' <summary>
''' Sets the Text of any object by late binding. Apply, Execute and Run forward to Invoke.
''' </summary>
Friend NotInheritable Class SlotHolder075
    ''' <summary>
    ''' Sets the control's text.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal control As Object, ByVal text As String)
        ' The Text member is found at run time, so an object without one throws
        ' MissingMemberException.
        control.Text = text
    End Sub

    Friend Shared Sub Apply(ByVal control As Object, ByVal text As String)
        Invoke(control, text)
    End Sub

    Friend Shared Sub Execute(ByVal control As Object, ByVal text As String)
        Invoke(control, text)
    End Sub

    Friend Shared Sub Run(ByVal control As Object, ByVal text As String)
        Invoke(control, text)
    End Sub
End Class
End Namespace
