' A cash-payment dialog that takes its totals from frmCashDetail on load, recomputes change and
' the unpaid remainder whenever the cash amount changes, and reports its outcome only through the
' shared DatabaseModule and AppFlags flags. Load puts those flags in a cancelled, no-print state,
' so closing by F5 or the close button leaves them that way. Each of the three save paths first
' refuses while a remainder is shown, then marks the sale as saved and closes. Two of these paths
' also pass on the cash and change amounts and ask for printing.
Imports Support

Public Class frmCheckBill

    Private lHeldBillsMasterID As Int64
    Dim blnZero As Boolean = False
    Private comboBoxData As clsComboBoxData = New clsComboBoxData

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Me_Closed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
        RemoveOpenForm(Me)
    End Sub

    ''' <summary>
    ''' F3 saves and prints a slip, F4 saves without printing, and F5 closes with the flags left
    ''' cancelled.
    ''' </summary>
    Private Sub me_KeyDown_Event(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        Select Case e.KeyCode
            Case Keys.F3
                Me.SavePrintButton_Click(sender, e)
            Case Keys.F4
                Me.SaveButton_Click(sender, e)
            Case Keys.F5
                Me.Close()
        End Select

    End Sub

    Private Sub me_Load_Event(sender As Object, e As EventArgs) Handles MyBase.Load

        SetFormFont(New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        ' These are the cancelled defaults; only a save button switches them, so any other way of
        ' closing counts as cancel.
        DatabaseModule.IsRunning = False
        DatabaseModule.IsCanceled = True
        AppFlags.IsPrintRequested = False

        Me.CashTextBox.Clear()
        Me.NetTotalTextBox.Clear()
        Me.DiscountTextBox.Clear()
        Me.RemainTextBox.Clear()
        Me.ChangeTextBox.Clear()

        ' Setting the cash text fires TextChanged, which fills the still-empty net total and
        ' discount boxes with "0" before they are assigned below.
        Me.CashTextBox.Text = "0"
        With My.Forms.frmCashDetail
            ' Cash and net total both start from frmCashDetail's change value, so remain and
            ' change start at zero; for example 150.00 gives cash 150.00 and net 150.00.
            Me.CashTextBox.Text = Format(CDbl(.ChangeTextBox.Text), "0.00")
            Me.NetTotalTextBox.Text = Format(CDbl(.ChangeTextBox.Text), "#,##0.00")
            ' The discount is the sum of two frmCashDetail fields and is only displayed; no
            ' calculation here reads it back.
            Me.DiscountTextBox.Text = Format(CDbl(.ReferenceTextBox2.Text) + CDbl(.OtherTextBox.Text), "#,##0.00")
            Me.RemainTextBox.Text = Format(CDbl(Me.CashTextBox.Text) - CDbl(Me.NetTotalTextBox.Text), "#,##0.00")
            Me.ChangeTextBox.Text = Format(CDbl(Me.CashTextBox.Text) - CDbl(Me.NetTotalTextBox.Text), "#,##0.00")
            Me.CashTextBox.Focus()
        End With

    End Sub

    ''' <summary>
    ''' Non-numeric boxes are reset to "0" first; writing "0" into the cash box raises this handler
    ''' again, which then finds it numeric. With cash 500 and net 420.50, change is 79.50 and remain
    ''' 0.00; with cash 400, change is 0.00 and remain 20.50.
    ''' </summary>
    Private Sub Process_txtCash_TextChanged()

        If Me.CashTextBox.Text = "" Or IsNumeric(Me.CashTextBox.Text) = False Then
            Me.CashTextBox.Text = "0"
        End If
        If Me.NetTotalTextBox.Text = "" Or IsNumeric(Me.NetTotalTextBox.Text) = False Then
            Me.NetTotalTextBox.Text = "0"
        End If
        If Me.DiscountTextBox.Text = "" Or IsNumeric(Me.DiscountTextBox.Text) = False Then
            Me.DiscountTextBox.Text = "0"
        End If

        If CDbl(Me.CashTextBox.Text) - CDbl(Me.NetTotalTextBox.Text) >= 0 Then
            Me.ChangeTextBox.Text = Format(CDbl(Me.CashTextBox.Text) - CDbl(Me.NetTotalTextBox.Text), "#,##0.00")
        Else
            Me.ChangeTextBox.Text = "0.00"
        End If

        If CDbl(Me.CashTextBox.Text) - CDbl(Me.NetTotalTextBox.Text) >= 0 Then
            Me.RemainTextBox.Text = "0.00"
        Else
            Me.RemainTextBox.Text = Format(Math.Abs(CDbl(Me.CashTextBox.Text) - CDbl(Me.NetTotalTextBox.Text)), "#,##0.00")
        End If

    End Sub

    Private Sub SavePrintButton_Click(sender As Object, e As EventArgs) Handles SavePrintButton.Click
        ' Remain is positive only when the cash is short, so this blocks saving until enough is
        ' entered.
        If CDbl(Me.RemainTextBox.Text) > 0 Then
            MessageBox.Show("ยอดเงินสดไม่พอชำระ กรุณาระบุยอดเงินใหม่", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.CashTextBox.Focus()
        Else
            AppFlags.CashAmount = CDbl(Me.CashTextBox.Text)
            AppFlags.ChangeAmount = CDbl(Me.ChangeTextBox.Text)
            AppFlags.IsPrintRequested = True
            ' SlipMode True marks this slip print; the receipt button sets it False.
            AppFlags.SlipMode = True
            DatabaseModule.IsRunning = True
            DatabaseModule.IsCanceled = False
            AppFlags.IsSaved = True
            Me.Close()
        End If
    End Sub

    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        If CDbl(Me.RemainTextBox.Text) > 0 Then
            MessageBox.Show("ยอดเงินสดไม่พอชำระ กรุณาระบุยอดเงินใหม่", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.CashTextBox.Focus()
        Else
            DatabaseModule.IsRunning = True
            DatabaseModule.IsCanceled = False
            AppFlags.IsSaved = True
            Me.Close()
        End If
    End Sub

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click

        Me.Close()

    End Sub

    Private Sub CashTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CashTextBox.KeyPress
        ' Enter is swallowed and turned into Tab to move focus; other keys are blocked whenever
        ' IsDelimitedMatch returns True.
        If Asc(e.KeyChar) = 13 Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        Else
            e.Handled = StringDateHelpers.IsDelimitedMatch(Asc(e.KeyChar), Me.CashTextBox.Text)
        End If
    End Sub

    Private Sub CashTextBox_TextChanged(sender As Object, e As EventArgs) Handles CashTextBox.TextChanged
        Process_txtCash_TextChanged()
    End Sub

    Private Sub SaveReceiptButton_Click(sender As Object, e As EventArgs) Handles SaveReceiptButton.Click
        If CDbl(Me.RemainTextBox.Text) > 0 Then
            MessageBox.Show("ยอดเงินสดไม่พอชำระ กรุณาระบุยอดเงินใหม่", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.CashTextBox.Focus()
        Else
            AppFlags.CashAmount = CDbl(Me.CashTextBox.Text)
            AppFlags.ChangeAmount = CDbl(Me.ChangeTextBox.Text)
            AppFlags.IsPrintRequested = True
            AppFlags.SlipMode = False
            DatabaseModule.IsRunning = True
            DatabaseModule.IsCanceled = False
            AppFlags.IsSaved = True
            Me.Close()
        End If
    End Sub

End Class
