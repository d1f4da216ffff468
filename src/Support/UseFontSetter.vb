Namespace Global.Support
Friend NotInheritable Class UseFontSetter
    ''' <summary>
    ''' Sets whether the appearance's font is used.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal options As DevExpress.Utils.AppearanceOptions, ByVal value As Boolean)
        options.UseFont = value
    End Sub
End Class
End Namespace
