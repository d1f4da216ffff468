' Stand-in for DataDynamics.ActiveReports.ActiveReport (the report engine), which no registry
' here serves: a plain report object that the program's report classes inherit.
Namespace DataDynamics.ActiveReports
    Public Class ActiveReport
        Inherits System.ComponentModel.Component
    End Class
End Namespace
