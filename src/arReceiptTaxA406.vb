' Declares a partial ActiveReports report class holding a page footer section.
Option Strict Off
Option Explicit On

Partial Public Class arReceiptTaxA406
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region "ActiveReport Designer generated code"
    ''' <summary>
    ''' WithEvents lets Handles clauses bind methods to this footer's events.
    ''' </summary>
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
#End Region
End Class
