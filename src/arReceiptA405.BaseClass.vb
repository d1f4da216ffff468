Imports DataDynamics.ActiveReports

Partial Public Class arReceiptA405
	Inherits ActiveReport

End Class
