Imports DataDynamics.ActiveReports

Partial Public Class arQuotationA403
    Inherits ActiveReport

    ''' <summary>The step the row counter takes on each fetch.</summary>
    Private Const Add_Five As Integer = 5

    ''' <summary>
    ''' A length in twips (1440 to the inch) in millimetres.
    ''' </summary>
    Private Shared Function Twips_To_MM(ByVal twips As Double) As Single
        Return CSng(twips * 25.4 / 1440)
    End Function

End Class
