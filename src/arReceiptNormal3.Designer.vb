Partial Public Class arReceiptNormal3
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region " ActiveReports Designer generated code "

    Private WithEvents ReceiptTextBox1 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox2 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox3 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptPicture1 As DataDynamics.ActiveReports.Picture
    Private WithEvents ReceiptLabel1 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox4 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox5 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox6 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox7 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox8 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox9 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox10 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel2 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel3 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel4 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel5 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox11 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel6 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox12 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel7 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel8 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox13 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel9 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel10 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel11 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel12 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox14 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel13 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel14 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel15 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel16 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox15 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel17 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox16 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel18 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel19 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel20 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel21 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel22 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel23 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLine1 As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptTextBox17 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel24 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLine2 As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptLabel25 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox18 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLine3 As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptLine4 As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptLabel26 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel27 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel28 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel29 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLine5 As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptLabel30 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox19 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel31 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptBarcode1 As DataDynamics.ActiveReports.Barcode
    Private WithEvents ReceiptLabel32 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel33 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel34 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox20 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptShape1 As DataDynamics.ActiveReports.Shape
    Private WithEvents ReceiptLabel35 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptPicture2 As DataDynamics.ActiveReports.Picture
#End Region
End Class
