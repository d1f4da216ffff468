Namespace Global.Support
''' <summary>
''' Only reads the property; a Nothing settings argument throws NullReferenceException before
''' anything is returned.
''' </summary>
Friend NotInheritable Class PageMarginsReader
    ''' <summary>
    ''' The page settings' margins.
    ''' </summary>
    Friend Shared Function Invoke(ByVal settings As DataDynamics.ActiveReports.PageSettings) As DataDynamics.ActiveReports.Margins
        Return settings.Margins
    End Function
End Class
End Namespace
