Imports System.IO
Imports System.Windows.Forms
Imports Support

''' <summary>
''' The company setup window's boxes, previews and image buttons, on a copy of the shipped database.
''' Its Load reads the setup through hidden SQL and reports the error in a message.
''' </summary>
Public Class CompanySetupTests
    Implements IDisposable

    Private ReadOnly _path As String = WindowActions.DatabaseCopy()
    Private ReadOnly _window As frmCompanySetup

    Public Sub New()
        DatabaseModule.OpenConnection(_path)
        _window = New frmCompanySetup()
        Using New ModalAnswers()
            _window.Show()
            Application.DoEvents()
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        WindowActions.CloseAll()
        DatabaseModule.Connection.Close()
        File.Delete(_path)
    End Sub

    <Fact>
    Public Sub TheNameTheLoadFillsIsTheNameTheSaveChecks()
        ' As Load fills it from the setup row.
        _window.txtField01.Text = "Acme Trading"

        ' The save's own SQL is hidden text and fails after the name check.
        Using answers As New ModalAnswers()
            Record.Exception(AddressOf _window.btnSave.PerformClick)
            Assert.DoesNotContain("Please enter a valid company name.", answers.Shown)
        End Using
    End Sub

    <Fact>
    Public Sub TheNumberPreviewFollowsItsTextAndItsOptions()
        _window.txtCollectionSettings.Text = "C-"
        _window.chkCollectionUseMoveOnDate.Checked = True
        Assert.Equal("C-TRUE", _window.lblCheckBoxSettings.Text)

        _window.chkCollectionUseMoveOnDate.Checked = False
        Assert.Equal("C-", _window.lblCheckBoxSettings.Text)
    End Sub

    <Fact>
    Public Sub BrowseAsksForTheLogoFile()
        ' Mono shows the open-file dialog as its DialogForm.
        Using answers As New ModalAnswers(False)
            _window.btnBrowse.PerformClick()
            Assert.Equal({"DialogForm"}, answers.Shown)
        End Using
    End Sub
End Class
