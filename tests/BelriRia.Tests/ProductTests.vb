Imports System.IO
Imports System.Windows.Forms
Imports Support

''' <summary>
''' The product window as the main window's Product item opens it, on a copy of the shipped
''' database with a few products, and the key rule of its price boxes. Its product list is read
''' through a hidden query, so the list stays empty whatever the database holds.
''' </summary>
Public Class ProductTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own copy of the shipped database; Dispose closes the connection on it
    ''' before deleting the file.
    ''' </summary>
    Private ReadOnly _path As String = WindowActions.DatabaseCopy()
    Private ReadOnly _db As New clsDataBase()
    Private ReadOnly _window As frmProduct

    Public Sub New()
        DatabaseModule.OpenConnection(_path)
        _db.DoSQL("INSERT INTO tblProduct (P_ID, P_Code, P_Name) VALUES (1, 'P001', 'Pen')")
        _db.DoSQL("INSERT INTO tblProduct (P_ID, P_Code, P_Name) VALUES (2, 'P002', 'Notebook')")
        Dim main As frmMain = WindowActions.ShownMain(_path)
        ' Opening the product window can show modal windows; with False each is closed rather than
        ' answered with OK.
        Using New ModalAnswers(False)
            WindowActions.Click(main.RibbonBar1, main.itemProduct)
        End Using
        _window = Application.OpenForms.OfType(Of frmProduct)().Single()
        ' Cleared after opening so the double-click test sees only what its own action hands back.
        DatabaseModule.UserName = ""
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Windows are disposed first, then the connection is closed, and only then is the database
        ' file deleted.
        WindowActions.CloseAll()
        DatabaseModule.UserName = ""
        DatabaseModule.Connection.Close()
        File.Delete(_path)
    End Sub

    <Fact>
    Public Sub ADoubleClickOnTheEmptyProductListHandsNothingBackAndLeavesTheWindowOpen()
        Dim cells As DataGridView = _window.grdProduct.Controls.OfType(Of DataGridView)().Single()

        ' The double-click is raised on the grid's inner DataGridView, where a user's double-click
        ' would land.
        WindowActions.Raise(cells, "OnDoubleClick", EventArgs.Empty)

        Assert.Equal("", DatabaseModule.UserName)
        Assert.False(_window.IsDisposed)
    End Sub

    <Fact>
    Public Sub ExcelExportOfTheEmptyProductListAsksNothing()
        Using answers As New ModalAnswers(False)
            WindowActions.Click(_window.MetroToolbar1, _window.itemExportXLS)
            Assert.Empty(answers.Shown)
        End Using
    End Sub

    <Fact>
    Public Sub ABrandQueryThatMatchesNoProductLeavesTheBrandBoxAsItWas()
        Dim lists As New clsComboBoxData()
        _window.cmbBrand.Text = ""

        ' P_ID 3 matches neither seeded product (1 and 2), so the query returns no row.
        lists.FillCmbMaster(_window.cmbBrand, "SELECT P_Name FROM tblProduct WHERE P_ID = 3", "P_Name")

        Assert.Equal("", _window.cmbBrand.Text)
    End Sub

    <Fact>
    Public Sub PriceBoxTakesOneSignedDecimalNumber()
        Dim rejected = Function(key As Char) WindowActions.KeyPress(_window.txtPMPP, key).Handled
        _window.txtPMPP.Text = "12.5"
        ' With the caret at 4, the end of "12.5", a digit or Backspace passes, while a second '.'
        ' or a '-' that is not first is refused.
        _window.txtPMPP.SelectionStart = 4
        Assert.False(rejected("7"c))
        Assert.False(rejected(ControlChars.Back))
        Assert.True(rejected("a"c))
        Assert.True(rejected("."c))
        Assert.True(rejected("-"c))

        ' With empty text and the caret at 0, a leading sign and a first decimal point are both
        ' accepted.
        _window.txtPMPP.Text = ""
        _window.txtPMPP.SelectionStart = 0
        Assert.False(rejected("-"c))
        Assert.False(rejected("."c))
    End Sub
End Class
