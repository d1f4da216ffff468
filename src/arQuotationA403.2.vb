Imports DataDynamics.ActiveReports

Partial Public Class arQuotationA403
    Inherits ActiveReport

End Class
