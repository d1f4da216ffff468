Partial Public Class arReceiptTaxA4
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' The print settings that the caller gives before the report runs: the paper format (0 and 1
    ''' print on A4, 2 on A5) and the text of the reference block.
    ''' </summary>
    Friend parEtat As New PrintSettings

    Friend NotInheritable Class PrintSettings
        Friend SiretOrder As Integer
        Friend strBloc As String = ""
    End Class
End Class
