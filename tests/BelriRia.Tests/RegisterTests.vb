Imports System.Windows.Forms
Imports Support

''' <summary>
''' frmRegister's activation check against this machine's identifiers.
''' </summary>
Public Class RegisterTests
    <Fact>
    Public Sub AWrongActivationKeyIsRefusedAndTheProgramStaysUnregistered()
        ' Load reaches HardwareQuery.GetSystemSerial, whose query text is hidden, so it raises an
        ' error; a message loop's handler reports it and the window stays open.
        Dim onError As Threading.ThreadExceptionEventHandler = Sub(s, e) Return
        Dim messages As New List(Of String)
        ' Closes each message box the window shows, as the user's OK would.
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                        messages.Add(box.Text)
                                        box.Close()
                                    Next
                                End Sub
        AddHandler Application.ThreadException, onError
        Dim window As New BelriRia.frmRegister()
        Try
            window.Show()
            ' More digits than the ten-digit machine code that the check compares with.
            window.TxtActivateKey.Text = "12345678901234567"
            closer.Start()
            CType(window.Controls.Find("btnOK", True)(0), Button).PerformClick()
            closer.Stop()

            Assert.Equal({"Registration"}, messages)
            Assert.Equal("Registration : NOT REGISTERED", window.Text)
            Assert.False(window.TxtActivateKey.ReadOnly)
            Assert.True(AppFlags.IsQuietMode)
        Finally
            closer.Dispose()
            window.Close()
            RemoveHandler Application.ThreadException, onError
        End Try
    End Sub
End Class
