Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' The cash detail window's entry boxes: a quantity box left empty or at zero gets 1, a rate box
''' left empty or at zero gets 0, and any other value stays as typed.
''' </summary>
Public Class CashDetailTests
    Private Shared Sub LeaveBox(ByVal box As Control)
        GetType(Control).GetMethod("OnLeave", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, New Object() {EventArgs.Empty})
    End Sub

    Private Shared Function AfterLeave(ByVal box As TextBox, ByVal typed As String) As String
        box.Text = typed
        LeaveBox(box)
        Return box.Text
    End Function

    <Fact>
    Public Sub EmptyOrZeroQuantityBecomesOne()
        Using cash As New frmCashDetail()
            Assert.Equal("1", AfterLeave(cash.txtQuantity, ""))
            Assert.Equal("1", AfterLeave(cash.txtQuantity, "0.00"))
            Assert.Equal("3", AfterLeave(cash.txtQuantity, "3"))
        End Using
    End Sub

    <Fact>
    Public Sub EmptyOrZeroRateBecomesZero()
        Using cash As New frmCashDetail()
            Assert.Equal("0", AfterLeave(cash.txtRateNew, ""))
            Assert.Equal("2.5", AfterLeave(cash.txtRateNew, "2.5"))
        End Using
    End Sub
End Class
