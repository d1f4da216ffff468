Namespace Global.Support
Friend NotInheritable Class FormatTypeSetter
    ''' <summary>
    ''' Sets the kind of value the format applies to.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal format As DevExpress.Utils.FormatInfo, ByVal formatType As DevExpress.Utils.FormatType)
        format.FormatType = formatType
    End Sub
End Class
End Namespace
