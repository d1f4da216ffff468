Namespace Global.Support
Friend NotInheritable Class AppearanceForeColorSetter
    ''' <summary>
    ''' Sets the appearance's text colour.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal appearance As DevExpress.Utils.AppearanceObject, ByVal color As Color)
        appearance.ForeColor = color
    End Sub
End Class
End Namespace
