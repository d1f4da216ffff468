Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Support

''' <summary>
''' frmProduct as the product lookup that other windows open, on a database file with a few
''' products, and the key rule of its price boxes.
''' </summary>
Public Class ProductTests
    Implements IDisposable

    Private ReadOnly _path As String = Path.GetTempFileName()
    Private ReadOnly _db As New clsDataBase()
    Private ReadOnly _form As frmProduct

    Public Sub New()
        DatabaseModule.OpenConnection(_path)
        _db.DoSQL("CREATE TABLE tblProduct (P_ID INTEGER PRIMARY KEY, P_Code TEXT, P_Name TEXT)")
        _db.DoSQL("INSERT INTO tblProduct VALUES (1, 'P001', 'Pen')")
        _db.DoSQL("INSERT INTO tblProduct VALUES (2, 'P002', 'Notebook')")
        _db.DoSQL("INSERT INTO tblProduct VALUES (3, 'P003', 'Stapler')")
        _form = New frmProduct()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _form.Dispose()
        WindowActions.CloseAll()
        DatabaseModule.UserName = ""
        DatabaseModule.Connection.Close()
        File.Delete(_path)
    End Sub

    Private Function Handle(ByVal handler As String, ByVal e As EventArgs) As EventArgs
        GetType(frmProduct).GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(_form, New Object() {_form, e})
        Return e
    End Function

    Private Function Rejected(ByVal key As Char) As Boolean
        Return CType(Handle("ValidateNumericKeyPress", New KeyPressEventArgs(key)), KeyPressEventArgs).Handled
    End Function

    <Fact>
    Public Sub PickingAProductHandsItsCodeBackToTheCaller()
        _db.DataSetBound("SELECT P_ID, P_Code AS ProductCode, P_Name FROM tblProduct ORDER BY P_ID", "Product", _form.GrdTransaction)
        _form.GrdVwTransaction.FocusedRowHandle = 1

        Handle("LoadSelectedItem", EventArgs.Empty)

        Assert.Equal("P002", DatabaseModule.UserName)
    End Sub

    <Fact>
    Public Sub ExcelExportOfTheProductListAsksWhereToSaveIt()
        ' Mono shows the save-file dialog as its DialogForm.
        Dim main As frmMain = WindowActions.ShownMain(_path)
        Using New ModalAnswers(False)
            WindowActions.Click(main.RibbonBar1, main.itemProduct)
        End Using
        Dim window As frmProduct = Application.OpenForms.OfType(Of frmProduct)().Single()
        ' The list as the save fills it: the window's one product grid.
        _db.DataSetBound("SELECT P_ID, P_Code AS ProductCode, P_Name FROM tblProduct", "Product", window.grdProduct)

        Using answers As New ModalAnswers(False)
            WindowActions.Click(window.MetroToolbar1, window.itemExportXLS)
            Assert.Equal({"DialogForm"}, answers.Shown)
        End Using
    End Sub

    <Fact>
    Public Sub PickingFromAnEmptyListHandsNothingBack()
        _db.DataSetBound("SELECT P_ID, P_Code AS ProductCode FROM tblProduct WHERE P_ID = 0", "Product", _form.GrdTransaction)
        DatabaseModule.UserName = ""

        Handle("LoadSelectedItem", EventArgs.Empty)

        Assert.Equal("", DatabaseModule.UserName)
    End Sub

    <Fact>
    Public Sub PriceBoxTakesOneSignedDecimalNumber()
        _form.txtPMPP.Text = "12.5"
        _form.txtPMPP.SelectionStart = 4
        Assert.False(Rejected("7"c))
        Assert.False(Rejected(ControlChars.Back))
        Assert.True(Rejected("a"c))
        Assert.True(Rejected("."c))
        Assert.True(Rejected("-"c))

        _form.txtPMPP.Text = ""
        _form.txtPMPP.SelectionStart = 0
        Assert.False(Rejected("-"c))
        Assert.False(Rejected("."c))
    End Sub
End Class
