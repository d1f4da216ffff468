Namespace Global.Support
Friend NotInheritable Class RightMarginSetter
    ''' <summary>
    ''' Sets the right margin, in inches.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal margins As DataDynamics.ActiveReports.Margins, ByVal value As Single)
        margins.Right = value
    End Sub
End Class
End Namespace
