Partial Public Class arCoverPage
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents PostCode5Label As DataDynamics.ActiveReports.Label
    Private WithEvents Shape9 As DataDynamics.ActiveReports.Shape
    Private WithEvents PostCode4Label As DataDynamics.ActiveReports.Label
    Private WithEvents PostCode3Label As DataDynamics.ActiveReports.Label
    Private WithEvents PostCode2Label As DataDynamics.ActiveReports.Label
    Private WithEvents Shape6 As DataDynamics.ActiveReports.Shape
    Private WithEvents Shape7 As DataDynamics.ActiveReports.Shape
    Private WithEvents Shape8 As DataDynamics.ActiveReports.Shape
    Private WithEvents PostCode1Label As DataDynamics.ActiveReports.Label
    Private WithEvents Shape4 As DataDynamics.ActiveReports.Shape
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents BusinessNameCoverBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents AddressCoverBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label18 As DataDynamics.ActiveReports.Label
    Private WithEvents CNameCoverBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents CAddressCoverBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents Shape5 As DataDynamics.ActiveReports.Shape
    Private WithEvents Shape10 As DataDynamics.ActiveReports.Shape
    Private WithEvents InvoiceBarcodeCover As DataDynamics.ActiveReports.Barcode
    Private WithEvents InvoiceIdCover1Box As DataDynamics.ActiveReports.TextBox
    Private WithEvents CPhoneCoverBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label20 As DataDynamics.ActiveReports.Label
    Private WithEvents QuantityCoverBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label28 As DataDynamics.ActiveReports.Label
    Private WithEvents Label35 As DataDynamics.ActiveReports.Label
    Private WithEvents InvoiceIdCover2Box As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line10 As DataDynamics.ActiveReports.Line
    Private WithEvents Line11 As DataDynamics.ActiveReports.Line
    Private WithEvents Line12 As DataDynamics.ActiveReports.Line
    Private WithEvents FragileImage As DataDynamics.ActiveReports.Picture
    Private WithEvents FragileLabel As DataDynamics.ActiveReports.Label
    Private WithEvents Shape2 As DataDynamics.ActiveReports.Shape
    Private WithEvents Shape1 As DataDynamics.ActiveReports.Shape
    Private WithEvents NetTotalBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents PayMethodBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents NetTotalLabel As DataDynamics.ActiveReports.Label
    Private WithEvents Line1 As DataDynamics.ActiveReports.Line
End Class
