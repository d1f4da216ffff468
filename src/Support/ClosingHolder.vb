Namespace Global.Support
Friend NotInheritable Class ClosingHolder
    ''' <summary>
    ''' Sets the control's text (text boxes and barcodes).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal control As Object, ByVal text As String)
        control.Text = text
    End Sub

    Friend Shared Sub Apply(ByVal control As Object, ByVal text As String)
        Invoke(control, text)
    End Sub
End Class
End Namespace
