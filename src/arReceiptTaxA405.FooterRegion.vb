Partial Public Class arReceiptTaxA405
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region "Controles DesignerGenerated"
    ''' <summary>
    ''' WithEvents lets Handles clauses bind this footer's events; reassignment rewires them.
    ''' </summary>
#End Region
End Class
