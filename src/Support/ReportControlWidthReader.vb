Namespace Global.Support
Friend NotInheritable Class ReportControlWidthReader
    ''' <summary>
    ''' The control's width, in inches.
    ''' </summary>
    Friend Shared Function Invoke(ByVal control As Object) As Single
        Return CSng(control.Width)
    End Function
End Class
End Namespace
