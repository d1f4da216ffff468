Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Partial Public Class arReceiptTaxA404
    Inherits ActiveReport

    Private WithEvents Line012 As DataDynamics.ActiveReports.Line
    Private WithEvents Label01 As DataDynamics.ActiveReports.Label
    Private WithEvents Label022 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox01 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line022 As DataDynamics.ActiveReports.Line
    Private WithEvents Label03 As DataDynamics.ActiveReports.Label
    Private WithEvents Label042 As DataDynamics.ActiveReports.Label
    Private WithEvents CheckBox01 As DataDynamics.ActiveReports.CheckBox
    Private WithEvents CheckBox02 As DataDynamics.ActiveReports.CheckBox
    Private WithEvents CheckBox03 As DataDynamics.ActiveReports.CheckBox
    Private WithEvents Label052 As DataDynamics.ActiveReports.Label
    Private WithEvents CrossSectionLine01 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossSectionLine02 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossSectionLine03 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossSectionLine04 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents TextBox022 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox032 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line03 As DataDynamics.ActiveReports.Line
    Private WithEvents Label062 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox042 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line04 As DataDynamics.ActiveReports.Line
    Private WithEvents Label07 As DataDynamics.ActiveReports.Label
    Private WithEvents Line05 As DataDynamics.ActiveReports.Line
    Private WithEvents Label082 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox05 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line06 As DataDynamics.ActiveReports.Line
    Private WithEvents Line07 As DataDynamics.ActiveReports.Line
    Private WithEvents Barcode01 As DataDynamics.ActiveReports.Barcode
    Private WithEvents ReportInfo01 As DataDynamics.ActiveReports.ReportInfo
    Private WithEvents Label092 As DataDynamics.ActiveReports.Label
    Private WithEvents Label10 As DataDynamics.ActiveReports.Label
    Private WithEvents Label11 As DataDynamics.ActiveReports.Label
    Private WithEvents Label122 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox06 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line08 As DataDynamics.ActiveReports.Line
    Private WithEvents CheckBox04 As DataDynamics.ActiveReports.CheckBox
    Private WithEvents Line09 As DataDynamics.ActiveReports.Line
    Private WithEvents Picture01 As DataDynamics.ActiveReports.Picture
    Private WithEvents Label13 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox072 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox08 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Shape012 As DataDynamics.ActiveReports.Shape
    Private WithEvents Label14 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox09 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label15 As DataDynamics.ActiveReports.Label
    Private WithEvents Label16 As DataDynamics.ActiveReports.Label
    Private WithEvents Shape022 As DataDynamics.ActiveReports.Shape
    Private WithEvents Label172 As DataDynamics.ActiveReports.Label
    Private WithEvents Label182 As DataDynamics.ActiveReports.Label
    Private WithEvents Label192 As DataDynamics.ActiveReports.Label
    Private WithEvents Label202 As DataDynamics.ActiveReports.Label
    Private WithEvents Line10 As DataDynamics.ActiveReports.Line
    Private WithEvents Label21 As DataDynamics.ActiveReports.Label
    Private WithEvents Label22 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox102 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line11 As DataDynamics.ActiveReports.Line
    Private WithEvents CrossSectionLine05 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents Line12 As DataDynamics.ActiveReports.Line
    Private WithEvents Line13 As DataDynamics.ActiveReports.Line
    Private WithEvents Line14 As DataDynamics.ActiveReports.Line
    Private WithEvents Label23 As DataDynamics.ActiveReports.Label
    Private WithEvents Line15 As DataDynamics.ActiveReports.Line
    Private WithEvents Picture02 As DataDynamics.ActiveReports.Picture
    Private WithEvents Label24 As DataDynamics.ActiveReports.Label
End Class
