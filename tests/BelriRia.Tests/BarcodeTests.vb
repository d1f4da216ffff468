Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' frmBarcodeMain's label list: the A4 label report prints the grid's rows, and the list goes out
''' to a text file and back.
''' </summary>
Public Class BarcodeTests
    Implements IDisposable

    ''' <summary>
    ''' GetTempFileName creates an empty file at once, so the path exists before any test writes to
    ''' it; Dispose deletes it.
    ''' </summary>
    Private ReadOnly _path As String = Path.GetTempFileName()
    ''' <summary>
    ''' The form comes from My.Forms. Dispose sets that slot to Nothing, which disposes the form, so
    ''' the next test instance gets a new form with an empty grid.
    ''' </summary>
    Private ReadOnly _form As frmBarcodeMain = Global.BelriRia.My.MyProject.Forms.frmBarcodeMain

    Public Sub New()
        ' The grid is given its columns here, and the reports and file code read its cells by
        ' position: code, name, price, quantity, then a fifth value.
        For Each name As String In {"Code", "Name", "Price", "Qty", "Remove"}
            _form.listBarcode.Columns.Add(name, name)
        Next
        ' Without this the grid keeps an empty new row, which RowCount would also count.
        _form.listBarcode.AllowUserToAddRows = False
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Global.BelriRia.My.MyProject.Forms.frmBarcodeMain = Nothing
        File.Delete(_path)
    End Sub

    ''' <summary>
    ''' Calls a private instance method of the form by name. Any exception it throws arrives wrapped
    ''' in TargetInvocationException.
    ''' </summary>
    Private Sub CallPrivate(ByVal name As String, ByVal ParamArray args As Object())
        GetType(frmBarcodeMain).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(_form, args)
    End Sub

    <Fact>
    Public Sub EachRowPrintsAsManyLabelsAsItsQuantity()
        _form.listBarcode.Rows.Add("8851234567890", "Green tea", "15.5", "2")
        _form.listBarcode.Rows.Add("8859876543210", "Rice", "189", "3")
        Dim report As New arBarcodeA4()
        Dim printed As New List(Of String)
        ' The label before each fetch is the one laid out last, so the first fetch sees none.
        AddHandler report.FetchData, Sub(sender, e) printed.Add(report.Barcode1.Text)

        report.Run()

        ' Quantities 2 and 3 give five labels, so there are six fetches: the blank first one, then
        ' two copies of the first code and three of the second.
        Assert.Equal({"", "8851234567890", "8851234567890", "8859876543210", "8859876543210", "8859876543210"}, printed.ToArray())
    End Sub

    <Fact>
    Public Sub ARowWithNoCopiesPrintsNoLabelAndTheNextRowPrintsItsCopies()
        _form.listBarcode.Rows.Add("8851234567890", "Green tea", "15.5", "0")
        _form.listBarcode.Rows.Add("8859876543210", "Rice", "189", "2")
        _form.BeginA5ComboBox.Items.Add("1")
        _form.BeginA5ComboBox.SelectedIndex = 0
        Dim a4 As New arBarcodeA4()
        Dim a5 As New arBarcodeHorseA5()
        ' This report's Barcode1 is not public, so it is read through reflection; arBarcodeA4
        ' exposes it directly.
        Dim a5Barcode = CType(GetType(arBarcodeHorseA5).GetProperty("Barcode1", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(a5), DataDynamics.ActiveReports.Barcode)
        Dim printed As New List(Of String)
        AddHandler a4.FetchData, Sub(sender, e) printed.Add(a4.Barcode1.Text)
        AddHandler a5.FetchData, Sub(sender, e) printed.Add(a5Barcode.Text)

        a4.Run()
        a5.Run()

        ' The A4 list is the blank first fetch, then two copies of the second code, because the
        ' row with quantity 0 prints nothing. The A5 list, with start "1", adds one blank, then
        ' the same two copies.
        Assert.Equal({"", "8859876543210", "8859876543210", "", "8859876543210", "8859876543210"}, printed.ToArray())
    End Sub

    <Fact>
    Public Sub ExportedListReadsBackWithoutCommasAndWithPricesInTwoDecimals()
        ' The name contains a comma, and the fifth cell holds 3.5. The written line drops the
        ' comma and keeps 3.5 as given; only the import turns it into "3.50".
        _form.listBarcode.Rows.Add("8851234567890", "Tea, green", "15.5", "2", "3.5")

        CallPrivate("WriteBarcodeFile", _path)
        Assert.Equal("8851234567890,Tea green,15.5,2,3.5", File.ReadAllLines(_path)(0))

        _form.listBarcode.Rows.Clear()
        CallPrivate("ImportBarcodeFile", _path)
        Assert.Equal(1, _form.listBarcode.RowCount)
        Assert.Equal("Tea green", _form.listBarcode.Rows(0).Cells(1).Value)
        Assert.Equal("3.50", _form.listBarcode.Rows(0).Cells(4).Value)
    End Sub

    <Fact>
    Public Sub ImportReportsALineWhosePriceIsNoNumberAndReadsTheLinesAfterIt()
        ' The first line's fifth field is empty. It is reported once and skipped, and the second
        ' line is still read, so 1.5 becomes "1.50".
        File.WriteAllLines(_path, {"8851234567890,Green tea,15.5,2,", "8859876543210,Rice,189,3,1.5"})

        Using answers As New ModalAnswers()
            CallPrivate("ImportBarcodeFile", _path)
            Assert.Single(answers.Shown)
        End Using
        Assert.Equal(1, _form.listBarcode.RowCount)
        Assert.Equal("1.50", _form.listBarcode.Rows(0).Cells(4).Value)
    End Sub

    <Fact>
    Public Sub TheA7HorseLabelsLeaveTheSlotsBeforeTheStartBlankThenPrintEachRowAsManyTimesAsItsQuantity()
        _form.listBarcode.Rows.Add("8851234567890", "Green tea", "15.5", "1")
        _form.listBarcode.Rows.Add("8859876543210", "Rice", "189", "2")
        _form.BeginA7ComboBox.Items.AddRange(New Object() {"1", "2", "3"})
        ' With index 2, "3" is picked. The first three fetches see a blank label, then one copy of
        ' the first code and two of the second follow.
        _form.BeginA7ComboBox.SelectedIndex = 2
        Dim report As New arBarcodeHorseA7()
        Dim printed As New List(Of String)
        AddHandler report.FetchData, Sub(sender, e) printed.Add(report.Barcode1.Text)

        report.Run()

        Assert.Equal({"", "", "", "8851234567890", "8859876543210", "8859876543210"}, printed.ToArray())
    End Sub

    <Fact>
    Public Sub PrintSendsThePreviewedLabelsToThePrinter()
        _form.listBarcode.Rows.Add("8851234567890", "Green tea", "15.5", "1")
        Dim report As New arBarcodeA4()
        report.Run()
        ' The viewer needs the finished document, so that btnPrint has pages to send.
        _form.arvBarcode.Document = report.Document

        ' No printer is installed here, so the print dialog is cancelled.
        Using answers As New ModalAnswers(pressOK:=False)
            ' The click goes through the button's OnClick method. That runs the same handler a
            ' user's click would.
            WindowActions.Raise(_form.btnPrint, "OnClick", EventArgs.Empty)
            Assert.Single(answers.Shown)
        End Using
    End Sub

    <Fact>
    Public Sub TheA4LabelsPrintAProductCodeBarcodeWhetherOrNotAStyleIsPicked()
        _form.listBarcode.Rows.Add("8851234567890", "Green tea", "15.5", "1")
        Dim unpicked As New arBarcodeA4()
        unpicked.Run()
        _form.BarcodeStyleComboBox.Items.AddRange(New Object() {"1", "2", "3"})
        _form.BarcodeStyleComboBox.SelectedIndex = 2
        Dim picked As New arBarcodeA4()
        picked.Run()

        ' With no style picked the label is Code39. With the third entry picked it is EAN_13. The
        ' product code prints either way.
        Assert.Equal(DataDynamics.ActiveReports.BarCodeStyle.Code39, unpicked.Barcode1.Style)
        Assert.Equal(DataDynamics.ActiveReports.BarCodeStyle.EAN_13, picked.Barcode1.Style)
    End Sub
End Class
