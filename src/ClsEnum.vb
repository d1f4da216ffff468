''' <summary>
''' The values that the invoice window's settings and key handlers compare with: the No and Yes of
''' a stored switch, the Enter key, and the paper templates (English when no box gives one).
''' </summary>
Public NotInheritable Class ClsEnum
    Public Const No As Byte = 0
    Public Const Yes As Byte = 1

    Public Const Enter As Keys = Keys.Enter

    Public Const English As Byte = 0
    Public Const Arabic As Byte = 1
    Public Const FrenchNoTax As Byte = 2
    Public Const ArabicWithTax As Byte = 3
End Class
