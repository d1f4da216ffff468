Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Partial Public Class arReceiptA402
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents LabelField01 As DataDynamics.ActiveReports.Label
    Private WithEvents TextField01 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextField02 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextField03 As DataDynamics.ActiveReports.TextBox
    Private WithEvents PictureField01 As DataDynamics.ActiveReports.Picture
    Private WithEvents LabelField02 As DataDynamics.ActiveReports.Label
    Private WithEvents TextField04 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextField05 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextField06 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextField07 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextField08 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextField09 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextField10 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ShapeField01 As DataDynamics.ActiveReports.Shape
    Private WithEvents LabelField03 As DataDynamics.ActiveReports.Label
    Private WithEvents LabelField04 As DataDynamics.ActiveReports.Label
    Private WithEvents LabelField05 As DataDynamics.ActiveReports.Label
    Private WithEvents TextField11 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LabelField06 As DataDynamics.ActiveReports.Label
    Private WithEvents TextField12 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LabelField07 As DataDynamics.ActiveReports.Label
    Private WithEvents TextField13 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ShapeField02 As DataDynamics.ActiveReports.Shape
    Private WithEvents LabelField08 As DataDynamics.ActiveReports.Label
    Private WithEvents LabelField09 As DataDynamics.ActiveReports.Label
    Private WithEvents TextField14 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LabelField10 As DataDynamics.ActiveReports.Label
    Private WithEvents LabelField11 As DataDynamics.ActiveReports.Label
    Private WithEvents LabelField12 As DataDynamics.ActiveReports.Label
    Private WithEvents LabelField13 As DataDynamics.ActiveReports.Label
    Private WithEvents LabelField14 As DataDynamics.ActiveReports.Label
    Private WithEvents TextField15 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LabelField15 As DataDynamics.ActiveReports.Label
    Private WithEvents TextField16 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LabelField16 As DataDynamics.ActiveReports.Label
    Private WithEvents LabelField17 As DataDynamics.ActiveReports.Label
    Private WithEvents LabelField18 As DataDynamics.ActiveReports.Label
    Private WithEvents TextField17 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LabelField19 As DataDynamics.ActiveReports.Label
    Private WithEvents TextField18 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LabelField20 As DataDynamics.ActiveReports.Label
    Private WithEvents LabelField21 As DataDynamics.ActiveReports.Label
    Private WithEvents LabelField22 As DataDynamics.ActiveReports.Label
    Private WithEvents LabelField23 As DataDynamics.ActiveReports.Label
    Private WithEvents LabelField24 As DataDynamics.ActiveReports.Label
    Private WithEvents LabelField25 As DataDynamics.ActiveReports.Label
    Private WithEvents LabelField26 As DataDynamics.ActiveReports.Label
    Private WithEvents CrossSectionField01 As DataDynamics.ActiveReports.CrossSectionBox
    Private WithEvents LabelField27 As DataDynamics.ActiveReports.Label
    Private WithEvents LineField01 As DataDynamics.ActiveReports.Line
    Private WithEvents TextField19 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextField20 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextField21 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LabelField28 As DataDynamics.ActiveReports.Label
    Private WithEvents LabelField29 As DataDynamics.ActiveReports.Label
    Private WithEvents TextField22 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextField23 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LabelField30 As DataDynamics.ActiveReports.Label
    Private WithEvents TextField24 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LabelField31 As DataDynamics.ActiveReports.Label
    Private WithEvents LabelField32 As DataDynamics.ActiveReports.Label
    Private WithEvents TextField25 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextField26 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LineField02 As DataDynamics.ActiveReports.Line
End Class
