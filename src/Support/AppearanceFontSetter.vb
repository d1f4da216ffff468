Namespace Global.Support
Friend NotInheritable Class AppearanceFontSetter
    ''' <summary>
    ''' Sets the appearance's font.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal appearance As DevExpress.Utils.AppearanceObject, ByVal font As Font)
        appearance.Font = font
    End Sub
End Class
End Namespace
