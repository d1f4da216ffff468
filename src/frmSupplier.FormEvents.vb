' Maps keyboard shortcuts to the supplier form's navigation, reload, select and close actions, and
' sets up and tears down the form's state. Most shortcuts first check that the matching button is
' enabled, so the keyboard cannot run an action the button currently blocks. On load the form sets
' the DevExpress default font, chooses its toolbar and window layout from isEngLish, and starts
' with a blank supplier ID and editing disabled.
Imports BasicFrameWork

Partial Public Class frmSupplier
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents EmailTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CaptionLabel4 As System.Windows.Forms.Label
    Friend WithEvents CaptionLabel7 As System.Windows.Forms.Label
    Friend WithEvents CaptionLabel5 As System.Windows.Forms.Label
    Friend WithEvents FacebookTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LineIdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EnglishLangCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CaptionLabel11 As System.Windows.Forms.Label
    Friend WithEvents CaptionLabel10 As System.Windows.Forms.Label
    Friend WithEvents CusDiscountTextBox As System.Windows.Forms.TextBox

    Private Sub HandleKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.PageDown
                If Me.btnNext.Enabled = True Then Call Me.MoveToNextSupplier(sender, e)
            Case Keys.PageUp
                If Me.btnPrevious.Enabled = True Then Me.MoveToPreviousSupplier(sender, e)
            Case Keys.Home
                If Me.btnFirst.Enabled = True Then Me.MoveToFirstSupplier(sender, e)
            Case Keys.F5
                ' Marking the key handled stops F5 from being processed further before the form
                ' reloads through OnFormLoad.
                e.Handled = True
                Me.OnFormLoad(sender, e)
            Case Keys.End
                If Me.btnLast.Enabled = True Then Me.SaveButtonClick(sender, e)
            Case Keys.Enter
                ' Enter needs btnSelect to be both visible and enabled, so it does nothing when
                ' the non-isEngLish layout hides that button.
                If Me.btnSelect.Visible And Me.btnSelect.Enabled Then Me.SelectFocusedRow(sender, e)
            Case Keys.Escape
                If Me.btnClose.Enabled = True Then Me.Close()
        End Select
    End Sub

    Private Sub OnFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Memory variables are reset before initFormComplete receives this form.
        resetAllMemoryVariable()
        Call initFormComplete(Me)
    End Sub

    Private Sub OnFormLoad3(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' DefaultFont is shared, so this 14-pixel font applies to every DevExpress appearance in
        ' the process, not only this form.
        DevExpress.Utils.AppearanceObject.DefaultFont = New System.Drawing.Font(FONT_NAME_MAIN, 14, FontStyle.Regular, GraphicsUnit.Pixel, CType(0, Byte))

        If isEngLish = True Then
            Me.btnSelect.Visible = True
            Me.btnPrint.Visible = True
            Me.btnExport.Visible = True
            Me.MaximizeBox = True
            Me.MinimizeBox = True
        Else
            ' In this layout the control box is hidden, which leaves Escape and btnClose as the
            ' ways to close the form.
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Me.Dock = DockStyle.Fill
            Me.btnPrint.Visible = False
            Me.btnExport.Visible = False
            Me.btnSelect.Visible = False
            Me.MinimizeBox = False
            Me.MaximizeBox = False
            Me.ControlBox = False
        End If

        txtSupID.Text = ""
        ' Editing controls start disabled, with the current date filled in.
        Call SetControlsEnabled(False)
        Me.dtpDate.Value = GetToDay()
    End Sub
End Class
