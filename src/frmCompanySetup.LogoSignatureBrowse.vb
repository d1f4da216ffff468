' Keeps the company setup form's preview label in step with several inputs, puts default text back
' when a field is left blank, limits key presses to digits, and lets the user pick logo and
' signature images. Both browse handlers follow the same path: show a file dialog, then check the
' file type, the size on disk and the pixel dimensions, and only then show the image in a picture
' box. A size or dimension failure puts the path field back to a saved path.
Imports System.IO
Imports BelriRia.GlobalModule
Imports Support
Partial Public Class frmCompanySetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any change in these controls rebuilds the whole label from scratch, joining the pieces in
    ''' this fixed order.
    ''' </summary>
    Private Sub RefreshInfoPreview(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox15.TextChanged, CheckBox1.CheckedChanged, CheckBox2.CheckedChanged, CheckBox3.CheckedChanged, ComboBox1.SelectedIndexChanged
        lblInfo.Text = TextBox15.Text & GetCheckBoxFlagText(CheckBox1) & GetCheckBoxAmountText(CheckBox2) & GetCheckBoxLabelText(CheckBox3) & GetComboItemText(ComboBox1)
    End Sub

    Private Sub ValidateInputs(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox9.Leave
        ' Both tests catch the same empty text, so a blank field always gets the default string
        ' back on leaving.
        If TextBox9.Text = "" Or Len(TextBox9.Text) = 0 Then
            TextBox9.Text = StringTable2.GetString(12928)
        End If
    End Sub

    Private Sub AllowDigitsOnlyKeyPress(sender As Object, e As KeyPressEventArgs)
        ' Enter is swallowed and sent as Tab, so focus moves to the next control instead of the
        ' key reaching the box.
        If Asc(e.KeyChar) = Keys.Enter Then
            e.Handled = True
            SendKeys.Send("{Tab}")
        Else
            ' Setting Handled to True drops the key, so only numeric characters and Backspace
            ' reach the text box.
            e.Handled = (Not (Char.IsNumber(e.KeyChar) Or e.KeyChar = ControlChars.Back))
        End If
    End Sub

    ''' <summary>
    ''' Uses the same Enter-to-Tab and digit filtering as AllowDigitsOnlyKeyPress.
    ''' </summary>
    Private Sub AllowDigitsOnlyKeyPressAlt(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = Keys.Enter Then
            e.Handled = True
            SendKeys.Send("{Tab}")
        Else
            e.Handled = (Not (Char.IsNumber(e.KeyChar) Or e.KeyChar = ControlChars.Back))
        End If
    End Sub

    Private Sub OnBrowseLogoImageClicked(sender As Object, e As EventArgs)
        Dim FD As OpenFileDialog = New OpenFileDialog
        With FD
            .InitialDirectory = DatabaseModule.MessageText
            .Title = GF145.GC624
            .Filter = GF96.ImageFilter
            .FilterIndex = 1
            .Multiselect = False
        End With

        If FD.ShowDialog = Windows.Forms.DialogResult.OK Then
            If StringDateHelpers.IsValidImageFile(FD.FileName) = False Then
                MessageBox.Show(StringTable2.GetString(63042), StringTable2.GetString(3688), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' The path is stored before the checks because the size and dimension steps read it
            ' from this field.
            _primaryLogoText = FD.FileName

            Dim LogoFile As FileInfo = New FileInfo(_primaryLogoText)

            ' Bytes are divided by 1024 to get kilobytes, so a 614,400-byte file counts as 600.
            ' The message divides by 2 ^ 10, which is the same figure.
            If LogoFile.Length / 1024 > ImageFileSizeLimit Then
                MessageBox.Show(GF96.No_image_larger_than & Format(LogoFile.Length / (2 ^ 10), StringTable2.GetString(63210)) & GF96.IMageExtLto512, GF3689, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' Rolls the field back so a rejected file does not stay as the selected logo.
                _primaryLogoText = _savedFilePath
                Exit Sub
            End If

            Dim LogoImage As Image = Image.FromFile(_primaryLogoText)

            ' Because of And, an image is rejected only when its width and height are both over
            ' their limits.
            If LogoImage.Width > ImageWidLimit And LogoImage.Height > ImageHeiLimit Then
                MessageBox.Show(StringTable2.GetString(63292) & Format(LogoImage.Width, StringTable2.GetString(63210)) & StringTable2.GetString(63353) & Format(LogoImage.Height, StringTable2.GetString(63210)) & StringTable2.GetString(63497), GF3689, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                _primaryLogoText = _savedFilePath
                LogoImage.Dispose()
                Exit Sub
            End If
            ' Disposing releases the lock that Image.FromFile holds on the file, before it is
            ' loaded again for display.
            LogoImage.Dispose()

            PictureBox1.Image = Image.FromFile(_primaryLogoText)
        End If
    End Sub


    ''' <summary>
    ''' Works like the logo handler, but fills PictureBox2 and falls back to _savedLogoPath.
    ''' </summary>
    Private Sub OnBrowseSignatureImageClicked(sender As Object, e As EventArgs)
        Dim FD As OpenFileDialog = New OpenFileDialog
        With FD
            .InitialDirectory = DatabaseModule.MessageText
            .Title = GF145.GC624
            .Filter = GF96.ImageFilter
            .FilterIndex = 1
            .Multiselect = False
        End With

        If FD.ShowDialog = Windows.Forms.DialogResult.OK Then
            If StringDateHelpers.IsValidImageFile(FD.FileName) = False Then
                MessageBox.Show(StringTable2.GetString(63042), StringTable2.GetString(3688), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            _secondaryLogoText = FD.FileName

            Dim LogoFile As FileInfo = New FileInfo(_secondaryLogoText)

            If LogoFile.Length / 1024 > ImageFileSizeLimit Then
                MessageBox.Show(GF96.No_image_larger_than & Format(LogoFile.Length / (2 ^ 10), StringTable2.GetString(63210)) & GF96.IMageExtLto512, GF3689, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' Restores the saved path so the rejected signature file is dropped.
                _secondaryLogoText = _savedLogoPath
                Exit Sub
            End If

            Dim LogoImage As Image = Image.FromFile(_secondaryLogoText)

            If LogoImage.Width > ImageWidLimit And LogoImage.Height > ImageHeiLimit Then
                MessageBox.Show(StringTable2.GetString(63292) & Format(LogoImage.Width, StringTable2.GetString(63210)) & StringTable2.GetString(63353) & Format(LogoImage.Height, StringTable2.GetString(63210)) & StringTable2.GetString(63497), GF3689, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                _secondaryLogoText = _savedLogoPath
                LogoImage.Dispose()
                Exit Sub
            End If
            LogoImage.Dispose()

            PictureBox2.Image = Image.FromFile(_secondaryLogoText)
        End If
    End Sub
End Class
