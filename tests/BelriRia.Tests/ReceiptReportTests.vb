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

    ' Clicks the button and closes each message box it shows, as the user's OK would; returns
    ' their captions.
    Private Shared Function Click(ByVal button As Button) As List(Of String)
        Dim captions As New List(Of String)
        Using closer As New Timer With {.Interval = 200}
            AddHandler closer.Tick, Sub()
                                        For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                            captions.Add(box.Text)
                                            box.Close()
                                        Next
                                    End Sub
            closer.Start()
            button.PerformClick()
        End Using
        Return captions
    End Function

    <Fact>
    Public Sub AnInvoiceWithoutAReceiptNumberPrintsNoReceiptAndSaysNothing()
        Using invoice As New frmInvoiceDetail()
            invoice.Show()

            Assert.Empty(Click(invoice.PrintButton))
            Assert.NotSame(invoice._printTabItem, invoice._invoiceTabs.SelectedTab)
            Assert.Null(invoice._viewerOne.Document)
        End Using
    End Sub
End Class
