Namespace Global.Support
''' <summary>
''' Sets the paper by its System.Drawing.Printing kind, where PaperWidthSetter and PaperHeightSetter
''' give sizes in inches instead.
''' </summary>
Friend NotInheritable Class PaperKindSetter
    ''' <summary>
    ''' Sets the paper kind.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal settings As DataDynamics.ActiveReports.PageSettings, ByVal kind As System.Drawing.Printing.PaperKind)
        settings.PaperKind = kind
    End Sub
End Class
End Namespace
