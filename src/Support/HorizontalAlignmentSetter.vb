Namespace Global.Support
Friend NotInheritable Class HorizontalAlignmentSetter
    ''' <summary>
    ''' Sets the horizontal alignment of the text.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal options As DevExpress.Utils.TextOptions, ByVal alignment As DevExpress.Utils.HorzAlignment)
        options.HAlignment = alignment
    End Sub
End Class
End Namespace
