Namespace Global.Support
''' <summary>
''' Returns the options of a DevExpress appearance object, so that callers read them through one
''' shared call.
''' </summary>
Friend NotInheritable Class AppearanceOptionsReader
    ''' <summary>
    ''' The appearance's options.
    ''' </summary>
    Friend Shared Function Invoke(ByVal appearance As DevExpress.Utils.AppearanceObject) As DevExpress.Utils.AppearanceOptions
        Return appearance.Options
    End Function
End Class
End Namespace
