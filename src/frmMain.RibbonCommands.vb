' Ribbon click handlers for the main MDI window, plus a routine that derives the activation value.
' Most handlers either show a modal dialog or bring a single child window forward, creating it as
' an MDI child of this form only when it is not already open. Several handlers set the shared
' InvBtnVB flag before opening their window. The two database maintenance commands ask for
' confirmation and dispose every other open form before their dialog runs.
#Region "Imports"
Imports DevExpress.XtraBars
Imports DevExpress.XtraSplashScreen
Imports System.Management
Imports DevExpress.XtraPrinting
Imports System.Xml.Serialization
Imports System.Drawing.Printing
Imports Support
#End Region

Partial Public Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub DecodeRecords()

        Dim Vals As Integer
        Dim VS(9) As String
        Dim Valid(9) As Integer
        ' Hardware identifiers are gathered before the code is reworked, and the combined
        ' identifier is read at the end.
        CollectHardwareIds()
        _activationCode = UCase(Trim(StringTable2.GetString(178817) & _activationCode))
        ' Rnd is reseeded from the clock, so each call picks new positions and the result can
        ' differ between calls.
        Randomize()
        For Vals = 0 To 9
            ' Int(9 * Rnd() + 1) yields a whole number from 1 to 9, used as a 1-based position in
            ' _dataFolder.
            Valid(Vals) = CInt(Int(9 * Rnd() + 1))
            ' Mid returns an empty string when the folder path is shorter than the position, and
            ' Val of an empty string is 0.
            VS(Vals) = Mid(_dataFolder, Valid(Vals), 1)
        Next
        ' Val reads only the leading number, so Val("12AB") is 12. If VS(2) is "a" (value 0) and
        ' VS(3) is "5", then 12 - 0 + 5 gives 17, and Str turns it into " 17".
        _activationCode = Str(Val(_activationCode) - Val(VS(2)) + Val(VS(3)))
        ' Every occurrence of the first random digit is swapped for the second. For example, with
        ' Valid(0)=7 and Valid(1)=3, "17" becomes "13".
        _activationCode = _activationCode.Replace(CStr(Valid(0)), CStr(Valid(1)))
        ' Str puts a leading space before non-negative numbers, and this trim removes it.
        _activationCode = Trim(_activationCode)
        _logFilePath = HardwareQuery.GetCombinedIdentifier()
    End Sub

    Private Sub OpenSetMargin(sender As Object, e As EventArgs) Handles itemSetupPrint.Click
        frmSetMargin.ShowDialog

    End Sub

    Private Sub OpenInvoiceBill(sender As Object, e As EventArgs) Handles itemINV.Click
        ' The flag is set before any window opens, so the invoice windows can read which command
        ' opened them.
        InvBtnVB = 0
        ' An open detail window takes priority over the main list, and only when neither is open
        ' is a new MDI child shown.
        If Application.OpenForms.OfType(Of frmInvBillDetail).Any Then
            With frmInvBillDetail
                .Focus()
                .Dock = DockStyle.Fill
            End With
        ElseIf Application.OpenForms.OfType(Of frmInvBillMain).Any Then
            With frmInvBillMain
                .Focus()
                .Dock = DockStyle.Fill
            End With
        Else
            With frmInvBillMain
                .MdiParent = Me
                .Dock = DockStyle.Fill
                .Show()
            End With
        End If
    End Sub

    Private Sub OpenStartControl(sender As Object, e As EventArgs) Handles itemMetroUI.Click
        If Application.OpenForms.OfType(Of frmStartControl).Any Then
            With frmStartControl
                .Focus()
                .Dock = DockStyle.Fill
            End With
        Else
            With frmStartControl
                .MdiParent = Me
                .Dock = DockStyle.Fill
                .Show()
            End With
        End If
    End Sub

    Private Sub OpenCompanySetup(sender As Object, e As EventArgs) Handles itemCompanySetup.Click
        frmCompanySetup.ShowDialog()
    End Sub


    Private Sub OpenCashDetail(sender As Object, e As EventArgs) Handles itemCash.Click
        InvBtnVB = 0
        If Application.OpenForms.OfType(Of frmCashDetail).Any Then
            With frmCashDetail
                .Focus()
                .Dock = DockStyle.Fill
            End With
        ElseIf Application.OpenForms.OfType(Of frmCashMain).Any Then
            With frmCashMain
                .Focus()
                .Dock = DockStyle.Fill
            End With
        Else
            With frmCashMain
                .MdiParent = Me
                .Dock = DockStyle.Fill
                .Show()
            End With
        End If

    End Sub

    ''' <summary>
    ''' The registration window; its check stays closed until a valid key is entered there.
    ''' </summary>
    Private Sub ShowRegister(sender As Object, e As EventArgs) Handles itemRegister.Click
        RegisterFormHolder.RegisterForm = My.Forms.frmRegister
        Dim result As DialogResult = RegisterFormHolder.RegisterForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Exit closes the main window, so that its closing asks and logs out as OnFormClosing says.
    ''' </summary>
    Private Sub CloseMainWindow(sender As Object, e As EventArgs) Handles itemExit.Click
        Me.Close()
    End Sub

    Private Sub OpenBackupDB(sender As Object, e As EventArgs) Handles itemBackup.Click
        frmBackupDB.ShowDialog()
    End Sub

    Private Sub OpenReceivedMain(sender As Object, e As EventArgs) Handles itemReceivedMain.Click
        ' The received and barcode commands set the shared flag to 1, while the invoice and cash
        ' commands set it to 0.
        InvBtnVB = 1
        If Application.OpenForms.OfType(Of frmReceivedMain).Any Then
            With frmReceivedMain
                .Focus()
                .Dock = DockStyle.Fill
            End With
        Else
            With frmReceivedMain
                .MdiParent = Me
                .Dock = DockStyle.Fill
                .Show()
            End With
        End If

    End Sub

    ''' <summary>
    ''' Three ribbon items share this handler, so all of them open the same single barcode window.
    ''' </summary>
    Private Sub OpenBarcodeMain(sender As Object, e As EventArgs) Handles itemBarcode.Click, itemBarcodeA5.Click, ButtonItem23.Click
        InvBtnVB = 1
        If Application.OpenForms.OfType(Of frmBarcodeMain).Any Then
            With frmBarcodeMain
                .Focus()
                .Dock = DockStyle.Fill
            End With
        Else
            With frmBarcodeMain
                .MdiParent = Me
                .Dock = DockStyle.Fill
                .Show()
            End With
        End If
    End Sub

    Private Sub ConfirmCloseAllFormsAndReset(sender As Object, e As EventArgs) Handles itemLocateDB.Click
        ' Byte holds the DialogResult value, and the default button is No, so pressing Enter
        ' cancels.
        Dim Result As Byte
        Result = MessageBox.Show(StringTable2.GetString(177632), StringTable2.GetString(177739), MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)

        If Result = DialogResult.Yes Then
            Dim FrmCLose = From FRM As Form In My.Application.OpenForms
            Dim ParameterArray() As Form = {Me}
            ' ToList copies the form list before disposing, because disposing a form removes it
            ' from OpenForms while the list is still being walked.
            FrmCLose.Except(ParameterArray).ToList.ForEach(Sub(OpenFrm) OpenFrm.Dispose())
            frmLocateDB.ShowDialog
            ' The old connection is closed only if it is still open, and a new one is then opened
            ' using the location that the dialog may have changed.
            If DatabaseModule.Connection.State = ConnectionState.Open Then DatabaseModule.Connection.Close()
            DatabaseModule.Connection = DatabaseModule.OpenConnection(DatabaseModule.LabelText)
        End If
    End Sub

    Private Sub ConfirmCloseAllForms(sender As Object, e As EventArgs) Handles itemCompact.Click

        Dim Result As Byte
        Result = MessageBox.Show(StringTable2.GetString(177632), StringTable2.GetString(177739), MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
        If Result = DialogResult.Yes Then
            Dim FrmCLose = From FRM As Form In My.Application.OpenForms
            Dim ParameterArray() As Form = {Me}
            ' Every form except the main window is disposed before compacting, just as before
            ' relocating the database, but the connection is not reopened here.
            FrmCLose.Except(ParameterArray).ToList.ForEach(Sub(OpenFrm) OpenFrm.Dispose())
            frmCompactDB.ShowDialog()
        End If

    End Sub

End Class
