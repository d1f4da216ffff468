Imports System.Runtime.CompilerServices

''' <summary>
''' RptSet, which the invoice window calls on the receipt report that its print settings pick: the
''' report runs and shows on the window's print tab, from where it is printed. The A5 layouts also
''' take the number of copies to print.
''' </summary>
Friend Module ReceiptPrinting
    <Extension()>
    Friend Sub RptSet(ByVal report As DataDynamics.ActiveReports.ActiveReport, ByVal form As frmInvoiceDetail, Optional ByVal copies As String = "")
        If IsNumeric(copies) Then report.Printer.Copies = CShort(copies)
        report.Run()
        form._viewerOne.Document = report.Document
        form._invoiceTabs.SelectedTab = form._printTabItem
    End Sub
End Module
