Namespace Global.Support
Friend NotInheritable Class ProtectedSelfHolder019
    ''' <summary>
    ''' Sets the bottom margin, in inches.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal margins As DataDynamics.ActiveReports.Margins, ByVal value As Single)
        margins.Bottom = value
    End Sub

    Friend Shared Sub Apply(ByVal margins As DataDynamics.ActiveReports.Margins, ByVal value As Single)
        Invoke(margins, value)
    End Sub

    Friend Shared Sub SetValue(ByVal margins As DataDynamics.ActiveReports.Margins, ByVal value As Single)
        Invoke(margins, value)
    End Sub
End Class
End Namespace
