Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Partial Public Class arReceiptA410
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents Label01 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox01 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox02 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox03 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Picture01 As DataDynamics.ActiveReports.Picture
    Private WithEvents Label02 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox04 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox05 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox06 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox07 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox08 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox09 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox10 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Shape01 As DataDynamics.ActiveReports.Shape
    Private WithEvents Label03 As DataDynamics.ActiveReports.Label
    Private WithEvents Label04 As DataDynamics.ActiveReports.Label
    Private WithEvents Label05 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox11 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label06 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox12 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label07 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox13 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Shape02 As DataDynamics.ActiveReports.Shape
    Private WithEvents Label08 As DataDynamics.ActiveReports.Label
    Private WithEvents Label09 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox14 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label10 As DataDynamics.ActiveReports.Label
    Private WithEvents Label11 As DataDynamics.ActiveReports.Label
    Private WithEvents Label12 As DataDynamics.ActiveReports.Label
    Private WithEvents Label13 As DataDynamics.ActiveReports.Label
    Private WithEvents Label14 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox15 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label15 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox16 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label16 As DataDynamics.ActiveReports.Label
    Private WithEvents Label17 As DataDynamics.ActiveReports.Label
    Private WithEvents Label18 As DataDynamics.ActiveReports.Label
    Private WithEvents Label19 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox17 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label20 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox18 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label21 As DataDynamics.ActiveReports.Label
    Private WithEvents Label22 As DataDynamics.ActiveReports.Label
    Private WithEvents Label23 As DataDynamics.ActiveReports.Label
    Private WithEvents Label24 As DataDynamics.ActiveReports.Label
    Private WithEvents Label25 As DataDynamics.ActiveReports.Label
    Private WithEvents Label26 As DataDynamics.ActiveReports.Label
    Private WithEvents Label27 As DataDynamics.ActiveReports.Label
    Private WithEvents Label28 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox19 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox20 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox21 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label29 As DataDynamics.ActiveReports.Label
    Private WithEvents Label30 As DataDynamics.ActiveReports.Label
    Private WithEvents Line01 As DataDynamics.ActiveReports.Line
    Private WithEvents CrossLine01 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossLine02 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossLine03 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossLine04 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossLine05 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents Label31 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox22 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label32 As DataDynamics.ActiveReports.Label
    Private WithEvents Line02 As DataDynamics.ActiveReports.Line
End Class
