Namespace Global.Support
''' <summary>
''' Gives an appearance's text options, the object holding the alignment and wrapping settings for
''' text drawn with that appearance.
''' </summary>
Friend NotInheritable Class TextOptionsReader
    ''' <summary>
    ''' The appearance's text options.
    ''' </summary>
    Friend Shared Function Invoke(ByVal appearance As DevExpress.Utils.AppearanceObject) As DevExpress.Utils.TextOptions
        Return appearance.TextOptions
    End Function
End Class
End Namespace
