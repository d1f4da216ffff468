Namespace Global.Support
Friend NotInheritable Class LeftMarginSetter
    ''' <summary>
    ''' Sets the left margin, in inches.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal margins As DataDynamics.ActiveReports.Margins, ByVal value As Single)
        margins.Left = value
    End Sub
End Class
End Namespace
