Imports System.Windows.Forms
Imports Support

''' <summary>
''' frmMain's ribbon: a click on a button reaches its menu handler, which opens the window inside the
''' main window, on a copy of the shipped database.
''' </summary>
Public Class MenuTests
    <Fact>
    Public Sub TheCustomerButtonOpensTheCustomerWindowAsAChildOfTheMainWindow()
        ' The customer window's Load reads hidden strings and raises an error; a message loop's
        ' handler reports it and the window stays open.
        Dim onError As Threading.ThreadExceptionEventHandler = Sub(s, e) Return
        AddHandler Application.ThreadException, onError
        Dim database As String = WindowActions.DatabaseCopy()
        Try
            Dim main As frmMain = WindowActions.ShownMain(database)
            ' The ribbon bar shows its buttons on a tool strip; a click on the customer button's view
            ' is the user's click.
            Dim strip As ToolStrip = main.RibbonBar1.Controls.OfType(Of ToolStrip)().First()
            Dim button As ToolStripItem = strip.Items.Cast(Of ToolStripItem)().First(Function(i) i.Text = main.itemCustomer.Text)
            ' Its first showing shows the customer group list, which the user closes.
            Using New ModalAnswers()
                button.PerformClick()
            End Using

            Dim customer As BelriRia.frmCustomer = Application.OpenForms.OfType(Of BelriRia.frmCustomer)().Single()
            Assert.Same(main, customer.MdiParent)
            Assert.Contains(customer, main.MdiChildren)
            Assert.Equal(DockStyle.Fill, customer.Dock)
        Finally
            WindowActions.CloseAll()
            RemoveHandler Application.ThreadException, onError
            DatabaseModule.Connection.Close()
            IO.File.Delete(database)
        End Try
    End Sub
End Class
