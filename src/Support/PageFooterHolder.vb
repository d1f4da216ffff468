' Keeps one report page footer in a shared field that the rest of the program reads and sets.
Imports BelriRia
Namespace Global.Support
Friend NotInheritable Class PageFooterHolder
    ''' <summary>
    ''' Nothing until assigned; it is one value for the whole program, not one per window.
    ''' </summary>
    Friend Shared Footer As DataDynamics.ActiveReports.PageFooter
End Class
End Namespace
