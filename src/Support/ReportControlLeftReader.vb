Namespace Global.Support
Friend NotInheritable Class ReportControlLeftReader
    ''' <summary>
    ''' The control's left position, in inches.
    ''' </summary>
    Friend Shared Function Invoke(ByVal control As Object) As Single
        Return CSng(control.Left)
    End Function
End Class
End Namespace
