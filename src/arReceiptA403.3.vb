Partial Public Class arReceiptA403
    Inherits DataDynamics.ActiveReports.ActiveReport

End Class
