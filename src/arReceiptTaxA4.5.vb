Partial Public Class arReceiptTaxA4
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' The print settings that the caller gives before the report runs: the paper format (0 and 1
    ''' print on A4, 2 on A5) and the text of the reference block.
    ''' </summary>
    Friend parEtat As New PrintSettings

    ''' <summary>
    ''' Runs the receipt for the invoice window and shows it on the window's print tab, from where
    ''' it is printed.
    ''' </summary>
    Friend Sub RptSet(ByVal form As frmInvoiceDetail)
        Me.Run()
        form._viewerOne.Document = Me.Document
        form._invoiceTabs.SelectedTab = form._printTabItem
    End Sub

    Friend NotInheritable Class PrintSettings
        Friend SiretOrder As Integer
        Friend strBloc As String = ""
    End Class
End Class
