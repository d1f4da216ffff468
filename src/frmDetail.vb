' Lets the user edit the header text of the first column of the active document's detail grid. On
' load, a language flag chooses which of two language views to read from, and OK writes the
' trimmed text back to that same view. The text box's font is restored from the "FontDeTail"
' settings section by SetupFontDetail and saved back there by the font button.
Imports Support

Public Class frmDetail
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        Dim language As String = DatabaseModule.Caption
        ' Only "0" and "1" are handled; for any other value the form closes without changing
        ' either grid.
        If language = "0" Then
            ReportContext.ActiveDocument.FirstLanguageView.DetailGrid.Columns(0).HeaderCell.Value = Trim(DetailText.Text)
        ElseIf language = "1" Then
            ReportContext.ActiveDocument.SecondLanguageView.DetailGrid.Columns(0).HeaderCell.Value = Trim(DetailText.Text)
        End If
        Me.Close()
    End Sub

    Private Sub frmDetail_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter does the same as clicking OK, so the edited header is saved before the
                ' form closes.
                btnOK_Click(sender, e)
            Case Keys.Escape
                Me.Close()
        End Select

    End Sub

    Private Sub frmDetail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim language As String = DatabaseModule.Caption
        ' The same flag test as the OK handler, so the text is written back to the view it was
        ' read from.
        If language = "0" Then
            DetailText.Text = ReportContext.ActiveDocument.FirstLanguageView.DetailGrid.Columns(0).HeaderCell.Value.ToString()
            Me.Text = "Chi tiết: " & ReportContext.ActiveDocument.FirstLanguageView.DetailGrid.Columns(0).HeaderCell.Value.ToString()
        ElseIf language = "1" Then
            DetailText.Text = ReportContext.ActiveDocument.SecondLanguageView.DetailGrid.Columns(0).HeaderCell.Value.ToString()
            Me.Text = "Chi tiết: " & ReportContext.ActiveDocument.SecondLanguageView.DetailGrid.Columns(0).HeaderCell.Value.ToString()
        End If
        Me.Refresh()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Private Sub txtDetail_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DetailText.KeyPress
        ' The key is dropped whenever IsWeekendDay returns True for the character's code.
        e.Handled = StringDateHelpers.IsWeekendDay(Asc(e.KeyChar))
    End Sub

    Public Sub SetupFontDetail()
        DetailText.Font = New System.Drawing.Font(SettingsStore.ReadValue("FontDeTail", "FontName", "Arial"), CSng(SettingsStore.ReadValue("FontDeTail", "FontSize", "10")))
        ' The style flags are kept as Bytes and combined with Or; for example, Bold (1) plus
        ' Italic (2) gives 3, which is Bold and Italic together.
        Dim i, j, k, l As Byte
        i = 0 : j = 0 : k = 0 : l = 0
        If CBool(SettingsStore.ReadValue("FontDeTail", "FontBold", "False")) Then
            i = System.Drawing.FontStyle.Bold
        End If
        If CBool(SettingsStore.ReadValue("FontDeTail", "FontItalic", "False")) Then
            j = System.Drawing.FontStyle.Italic
        End If
        If CBool(SettingsStore.ReadValue("FontDeTail", "FontUnderline", "False")) Then
            k = System.Drawing.FontStyle.Underline
        End If
        If CBool(SettingsStore.ReadValue("FontDeTail", "FontStrikeout", "False")) Then
            l = System.Drawing.FontStyle.Strikeout
        End If
        DetailText.Font = New System.Drawing.Font(DetailText.Font, CType(i Or j Or k Or l, System.Drawing.FontStyle))
    End Sub

    Private Sub btnFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontButton.Click
        Dim f As New FontDialog
        f.Font = New System.Drawing.Font(DetailText.Font.Name, DetailText.Font.Size, DetailText.Font.Style)
        If (f.ShowDialog() <> Windows.Forms.DialogResult.Cancel) Then
            DetailText.Font = f.Font
        End If
        ' The settings are written after the dialog closes, whichever button was pressed.
        SettingsStore.WriteValue("FontDeTail", "FontName", f.Font.Name)
        SettingsStore.WriteValue("FontDeTail", "FontStyle", CStr(CInt(f.Font.Style)))
        SettingsStore.WriteValue("FontDeTail", "FontSize", CStr(f.Font.Size))
        SettingsStore.WriteValue("FontDeTail", "FontBold", CStr(f.Font.Bold))
        SettingsStore.WriteValue("FontDeTail", "FontItalic", CStr(DetailText.Font.Italic))
        SettingsStore.WriteValue("FontDeTail", "FontUnderline", CStr(f.Font.Underline))
        SettingsStore.WriteValue("FontDeTail", "FontStrikeout", CStr(f.Font.Strikeout))
    End Sub
End Class
