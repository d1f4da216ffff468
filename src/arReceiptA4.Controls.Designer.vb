Partial Public Class arReceiptA4
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents ReportLabel01 As DataDynamics.ActiveReports.Label

    Private WithEvents ReportTextBox01 As DataDynamics.ActiveReports.TextBox

    Private WithEvents ReportTextBox02 As DataDynamics.ActiveReports.TextBox

    Private WithEvents ReportTextBox03 As DataDynamics.ActiveReports.TextBox

    Private WithEvents ReportPicture01 As DataDynamics.ActiveReports.Picture

    Private WithEvents ReportLabel02 As DataDynamics.ActiveReports.Label

    Private WithEvents ReportLabel03 As DataDynamics.ActiveReports.Label

    Private WithEvents ReportTextBox04 As DataDynamics.ActiveReports.TextBox

    Private WithEvents ReportTextBox05 As DataDynamics.ActiveReports.TextBox

    Private WithEvents ReportTextBox06 As DataDynamics.ActiveReports.TextBox

    Private WithEvents ReportTextBox07 As DataDynamics.ActiveReports.TextBox

    Private WithEvents ReportTextBox08 As DataDynamics.ActiveReports.TextBox

    Private WithEvents ReportTextBox09 As DataDynamics.ActiveReports.TextBox

    Private WithEvents ReportShape01 As DataDynamics.ActiveReports.Shape

    Private WithEvents ReportTextBox10 As DataDynamics.ActiveReports.TextBox

    Private WithEvents ReportShape02 As DataDynamics.ActiveReports.Shape

    Private WithEvents ReportLabel04 As DataDynamics.ActiveReports.Label

    Private WithEvents ReportLabel05 As DataDynamics.ActiveReports.Label

    Private WithEvents ReportLabel06 As DataDynamics.ActiveReports.Label

    Private WithEvents ReportTextBox11 As DataDynamics.ActiveReports.TextBox

    Private WithEvents ReportLabel07 As DataDynamics.ActiveReports.Label

    Private WithEvents ReportTextBox12 As DataDynamics.ActiveReports.TextBox

    Private WithEvents ReportLabel08 As DataDynamics.ActiveReports.Label

    Private WithEvents ReportTextBox13 As DataDynamics.ActiveReports.TextBox

    Private WithEvents ReportShape03 As DataDynamics.ActiveReports.Shape

    Private WithEvents ReportTextBox14 As DataDynamics.ActiveReports.TextBox

    Private WithEvents ReportLabel09 As DataDynamics.ActiveReports.Label

    Private WithEvents ReportLabel10 As DataDynamics.ActiveReports.Label

    Private WithEvents ReportTextBox15 As DataDynamics.ActiveReports.TextBox

    Private WithEvents ReportLabel11 As DataDynamics.ActiveReports.Label

    Private WithEvents ReportLabel12 As DataDynamics.ActiveReports.Label

    Private WithEvents ReportLabel13 As DataDynamics.ActiveReports.Label

    Private WithEvents ReportLabel14 As DataDynamics.ActiveReports.Label

    Private WithEvents ReportLabel15 As DataDynamics.ActiveReports.Label

    Private WithEvents ReportTextBox16 As DataDynamics.ActiveReports.TextBox

    Private WithEvents ReportLabel16 As DataDynamics.ActiveReports.Label

    Private WithEvents ReportTextBox17 As DataDynamics.ActiveReports.TextBox

    Private WithEvents ReportLabel17 As DataDynamics.ActiveReports.Label

    Private WithEvents ReportLabel18 As DataDynamics.ActiveReports.Label

    Private WithEvents ReportLabel19 As DataDynamics.ActiveReports.Label

    Private WithEvents ReportLabel20 As DataDynamics.ActiveReports.Label

    Private WithEvents ReportTextBox18 As DataDynamics.ActiveReports.TextBox

    Private WithEvents ReportLabel21 As DataDynamics.ActiveReports.Label

    Private WithEvents ReportTextBox19 As DataDynamics.ActiveReports.TextBox

    Private WithEvents ReportLabel22 As DataDynamics.ActiveReports.Label

    Private WithEvents ReportLabel23 As DataDynamics.ActiveReports.Label

    Private WithEvents ReportLabel24 As DataDynamics.ActiveReports.Label

    Private WithEvents ReportLabel25 As DataDynamics.ActiveReports.Label

    Private WithEvents ReportLabel26 As DataDynamics.ActiveReports.Label

    Private WithEvents ReportLabel27 As DataDynamics.ActiveReports.Label

    Private WithEvents ReportLabel28 As DataDynamics.ActiveReports.Label

    Private WithEvents ReportLabel29 As DataDynamics.ActiveReports.Label

    Private WithEvents ReportCrossSectionBox01 As DataDynamics.ActiveReports.CrossSectionBox

    Private WithEvents ReportLabel30 As DataDynamics.ActiveReports.Label

    Private WithEvents ReportLine01 As DataDynamics.ActiveReports.Line

    Private WithEvents ReportTextBox20 As DataDynamics.ActiveReports.TextBox

    Private WithEvents ReportLine02 As DataDynamics.ActiveReports.Line

    Private WithEvents ReportLabel31 As DataDynamics.ActiveReports.Label

    Private WithEvents ReportLine03 As DataDynamics.ActiveReports.Line

    Private WithEvents ReportTextBox21 As DataDynamics.ActiveReports.TextBox

    Private WithEvents ReportTextBox22 As DataDynamics.ActiveReports.TextBox

    Private WithEvents ReportLabel32 As DataDynamics.ActiveReports.Label

    Private WithEvents ReportLabel33 As DataDynamics.ActiveReports.Label

    Private WithEvents ReportTextBox23 As DataDynamics.ActiveReports.TextBox
End Class
