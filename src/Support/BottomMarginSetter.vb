Namespace Global.Support
Friend NotInheritable Class BottomMarginSetter
    ''' <summary>
    ''' Sets the bottom margin, in inches.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal margins As DataDynamics.ActiveReports.Margins, ByVal value As Single)
        margins.Bottom = value
    End Sub
End Class
End Namespace
