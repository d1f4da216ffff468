' Keeps one shared ActiveReports Detail band reference, which stays Nothing until assigned.
Imports BelriRia
Namespace Global.Support
Friend NotInheritable Class DetailHolder
    Friend Shared DetailBand As DataDynamics.ActiveReports.Detail
End Class
End Namespace
