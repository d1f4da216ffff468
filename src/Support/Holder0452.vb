Namespace Global.Support
''' <summary>
''' Apply forwards to Invoke unchanged.
''' </summary>
Friend NotInheritable Class Holder0452
    ''' <summary>
    ''' Sets the control's font.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal control As Object, ByVal font As Font)
        ' Late bound: any object with a settable Font works, and others fail at run time.
        control.Font = font
    End Sub

    Friend Shared Sub Apply(ByVal control As Object, ByVal font As Font)
        Invoke(control, font)
    End Sub
End Class
End Namespace
