Imports Microsoft.Win32
Imports Support

''' <summary>
''' The start: frmMain's Load as the program runs it.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub LoadKeepsTheLicenceStateAndBuildsTheConnectionOnTheKeptPath()
        Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\BelriRia", False)
        Using main As New BelriRia.frmMain()
            main.Show()

            Dim reg As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\BelriRia")
            Assert.Equal(DatabaseModule.LabelText, CStr(reg.GetValue("LastUsername")))
            Assert.Equal("False", CStr(reg.GetValue("StartControl")))
            Assert.Equal(DatabaseModule.LabelText, DatabaseModule.Connection.ConnectionString)
            Assert.Equal(ConnectionState.Closed, DatabaseModule.Connection.State)
            Assert.True(main.Visible)

            AppFlags.CloseCheck = True
            main.Close()
            AppFlags.CloseCheck = False
        End Using
    End Sub
End Class
