Namespace Global.Support
Friend NotInheritable Class TopMarginSetter
    ''' <summary>
    ''' Sets the top margin, in inches.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal margins As DataDynamics.ActiveReports.Margins, ByVal value As Single)
        margins.Top = value
    End Sub
End Class
End Namespace
