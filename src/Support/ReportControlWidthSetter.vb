Namespace Global.Support
Friend NotInheritable Class ReportControlWidthSetter
    ''' <summary>
    ''' Sets the control's width, in inches.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal control As Object, ByVal width As Single)
        control.Width = width
    End Sub
End Class
End Namespace
