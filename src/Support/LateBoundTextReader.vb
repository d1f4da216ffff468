Namespace Global.Support
Friend NotInheritable Class LateBoundTextReader
    ''' <summary>
    ''' The control's text.
    ''' </summary>
    Friend Shared Function Invoke(ByVal control As Object) As String
        ' Late bound, so an object without a Text property fails at run time.
        Return CStr(control.Text)
    End Function
End Class
End Namespace
