Namespace Global.Support
Friend NotInheritable Class LateBoundTextSetter
    ''' <summary>
    ''' Sets the control's text (text boxes and barcodes).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal control As Object, ByVal text As String)
        control.Text = text
    End Sub
End Class
End Namespace
