Imports System.IO
Imports System.Windows.Forms
Imports Support

''' <summary>
''' The quotation window as the quotation list's new button opens it inside the main window, on a
''' copy of the shipped database: what its boxes do with a number when the user leaves them.
''' </summary>
Public Class QuotationDetailTests
    Implements IDisposable

    Private ReadOnly _path As String = WindowActions.DatabaseCopy()
    Private ReadOnly _onError As Threading.ThreadExceptionEventHandler = Sub(s, e) Return

    Public Sub New()
        AddHandler Application.ThreadException, _onError
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        WindowActions.CloseAll()
        RemoveHandler Application.ThreadException, _onError
        DatabaseModule.Connection.Close()
        File.Delete(_path)
    End Sub

    Private Function NewQuotation() As frmQuotationDetail
        Dim main As frmMain = WindowActions.ShownMain(_path)
        WindowActions.Click(main.RibbonBar6, main.itemQuotation)
        Dim list As frmQuotationMain = main.MdiChildren.OfType(Of frmQuotationMain)().Single()
        MainWindowSession.Click(list.ButtonItem1)
        Return main.MdiChildren.OfType(Of frmQuotationDetail)().Single()
    End Function

    <Theory>
    <InlineData("txtWidth")>
    <InlineData("txtHeight")>
    <InlineData("txtField1")>
    <InlineData("txtField2")>
    <InlineData("txtField3")>
    Public Sub LeavingAMeasureOrAmountBoxWritesItsNumberAfresh(box As String)
        Dim quotation As frmQuotationDetail = NewQuotation()
        Dim field As Control = quotation.Controls.Find(box, True).Single()
        field.Text = "0012.50"

        WindowActions.Raise(field, "OnLeave", EventArgs.Empty)

        ' The number is written in the window's format, a hidden text that reads empty here, so
        ' in the plain form.
        Assert.Equal("12.5", field.Text)
    End Sub

    <Fact>
    Public Sub LeavingTheQuantityBoxEmptyPutsTheStartingQuantityIn()
        Dim quotation As frmQuotationDetail = NewQuotation()
        quotation.txtQty.Text = ""

        WindowActions.Raise(quotation.txtQty, "OnLeave", EventArgs.Empty)

        Assert.NotEmpty(quotation.txtQty.Text)
    End Sub

    <Theory>
    <InlineData("txtLength")>
    <InlineData("txtWidth")>
    Public Sub EnterInAnEmptyLengthOrWidthBoxIsTakenWithoutAnError(box As String)
        Dim quotation As frmQuotationDetail = NewQuotation()
        Dim field As Control = quotation.Controls.Find(box, True).Single()
        field.Text = ""
        Dim enter As New KeyPressEventArgs(ChrW(13))

        WindowActions.Raise(field, "OnKeyPress", enter)

        Assert.True(enter.Handled)
    End Sub
End Class
