Imports System.Windows.Forms

''' <summary>
''' The invoice window's print button in front of the receipt reports: what it refuses to print.
''' The reports themselves run only on print settings and hidden values that nothing here sets,
''' so no test runs them.
''' </summary>
<Collection("DatabaseModule")>
Public Class ReceiptReportTests
    Implements IDisposable

    ' The windows' Load handlers read hidden strings and raise errors; a message loop's handler
    ' reports them and the window stays open.
    Private ReadOnly _onError As Threading.ThreadExceptionEventHandler = Sub(s, e) Return

    Public Sub New()
        AddHandler Application.ThreadException, _onError
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        RemoveHandler Application.ThreadException, _onError
    End Sub

    <Fact>
    Public Sub AnInvoiceWithoutAReceiptNumberPrintsNoReceiptAndSaysNothing()
        Using invoice As New frmInvoiceDetail()
            invoice.Show()

            ' Any window the click showed is closed, as the user's Cancel would, and kept.
            Using answers As New ModalAnswers(False)
                invoice.PrintButton.PerformClick()
                Assert.Empty(answers.Shown)
            End Using
            Assert.NotSame(invoice._printTabItem, invoice._invoiceTabs.SelectedTab)
            Assert.Null(invoice._viewerOne.Document)
        End Using
    End Sub
End Class
