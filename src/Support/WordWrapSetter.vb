Namespace Global.Support
Friend NotInheritable Class WordWrapSetter
    ''' <summary>
    ''' Sets how the text wraps.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal options As DevExpress.Utils.TextOptions, ByVal wrap As DevExpress.Utils.WordWrap)
        options.WordWrap = wrap
    End Sub
End Class
End Namespace
