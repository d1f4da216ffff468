' Lets the user pick logo and signature images for the company setup form, check them, and show
' them in picture boxes, or reset those pictures to a default image. Each browse handler runs the
' same chain: it opens a file dialog, checks the file with StringDateHelpers.IsValidImageFile,
' checks its size, and then checks its pixel dimensions. The first check that fails shows a
' message and stops. Only a file that passes all three is displayed. The chosen path is kept in a
' form field (_logoFilePath or _signatureFilePath) that the clear handlers set back to "". The key
' handlers on three input fields replace Enter with a sent key sequence and filter other typed
' characters.
Imports System.IO
Imports Support

Partial Public Class frmCompanySetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The path is stored in _logoFilePath before the size check. Any later rejection must reset it
    ''' to _emptyLogoPath so that a refused file is not left behind as the selection.
    ''' </summary>
    Private Sub OnLogoBrowseClick(sender As Object, e As EventArgs)
        Dim open As New OpenFileDialog
        Dim img As Image
        Dim imgSize As FileInfo
        With open
            .InitialDirectory = DatabaseModule.MessageText
            .Title = StringTable2.GetString(62890)
            .Filter = StringTable2.GetString(62917)
            .FilterIndex = ResourceReader.ReadInt32(32668)
            .RestoreDirectory = ResourceReader.ReadInt32(32672) <> 0
        End With
        ' Cancelling the dialog leaves both _logoFilePath and picLogo unchanged.
        If open.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            If StringDateHelpers.IsValidImageFile(open.FileName) = False Then
                MessageBox.Show(StringTable2.GetString(63042), StringTable2.GetString(3688), CType(ResourceReader.ReadInt32(32684), MessageBoxButtons), CType(ResourceReader.ReadInt32(32688), MessageBoxIcon))
                Exit Sub
            End If
            _logoFilePath = open.FileName
            imgSize = New FileInfo(_logoFilePath)
            ' Dividing with / gives a floating-point kilobyte value, so the limit is strict. A
            ' file of 204,800 bytes gives exactly 200 and is accepted. A file of 204,900 bytes
            ' gives about 200.1 and is rejected, and that fractional figure appears in the
            ' message.
            If imgSize.Length / 1024 > 200 Then
                MessageBox.Show(StringTable2.GetString(63159) & (imgSize.Length / 1024) & StringTable2.GetString(63210) & StringTable2.GetString(63221), StringTable2.GetString(3923), MessageBoxButtons.OK, MessageBoxIcon.Information)
                _logoFilePath = _emptyLogoPath
                Exit Sub
            End If
            ' The image is loaded only to read its Width and Height. It is disposed on both paths
            ' before the method returns.
            img = Image.FromFile(_logoFilePath)
            ' And requires both dimensions to exceed their limits. An image that is too wide but
            ' not too tall still passes.
            If img.Width > ResourceReader.ReadInt32(32724) And img.Height > ResourceReader.ReadInt32(32728) Then
                MessageBox.Show(StringTable2.GetString(63292) & (img.Width & StringTable2.GetString(63210)) & StringTable2.GetString(63353) & (img.Height & StringTable2.GetString(63210)) & StringTable2.GetString(63497), StringTable2.GetString(3923), CType(ResourceReader.ReadInt32(32756), MessageBoxButtons), CType(ResourceReader.ReadInt32(32760), MessageBoxIcon))
                img.Dispose()
                _logoFilePath = _emptyLogoPath
                Exit Sub
            End If
            ' The probe image is released first, and then a fresh copy is loaded for the picture
            ' box.
            img.Dispose()
            picLogo.Image = Image.FromFile(_logoFilePath)
        End If
    End Sub

    ''' <summary>
    ''' Shows the default image, built from DatabaseModule.MessageText plus a string-table suffix,
    ''' and empties the stored primary text.
    ''' </summary>
    Private Sub OnPrimaryTextClear(sender As Object, e As EventArgs)
        picPrimaryLogo.Image = Image.FromFile(DatabaseModule.MessageText & StringTable2.GetString(61446))
        _primaryLogoText = ""
    End Sub

    ''' <summary>
    ''' Clearing sets the path to "", whereas a rejected browse resets it to _emptyLogoPath.
    ''' </summary>
    Private Sub OnLogoPathClear(sender As Object, e As EventArgs)
        picLogo.Image = Image.FromFile(DatabaseModule.MessageText & StringTable2.GetString(61446))
        _logoFilePath = ""
    End Sub

    Private Sub OnSecondaryTextClear(sender As Object, e As EventArgs)
        picSecondaryLogo.Image = Image.FromFile(DatabaseModule.MessageText & StringTable2.GetString(61446))
        _secondaryLogoText = ""
    End Sub

    ''' <summary>
    ''' Follows the same steps and limits as OnLogoBrowseClick, but uses _signatureFilePath,
    ''' _emptySignaturePath, picSignature and its own dialog and message settings.
    ''' </summary>
    Private Sub OnSignatureBrowseClick(sender As Object, e As EventArgs)
        Dim open As New OpenFileDialog
        Dim img As Image
        Dim imgSize As FileInfo
        With open
            .InitialDirectory = DatabaseModule.MessageText
            .Title = StringTable2.GetString(62890)
            .Filter = StringTable2.GetString(62917)
            .FilterIndex = ResourceReader.ReadInt32(32764)
            .RestoreDirectory = ResourceReader.ReadInt32(32768) <> 0
        End With
        If open.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            If StringDateHelpers.IsValidImageFile(open.FileName) = False Then
                MessageBox.Show(StringTable2.GetString(63042), StringTable2.GetString(3688), CType(ResourceReader.ReadInt32(32780), MessageBoxButtons), CType(ResourceReader.ReadInt32(32784), MessageBoxIcon))
                Exit Sub
            End If
            _signatureFilePath = open.FileName
            imgSize = New FileInfo(_signatureFilePath)
            If imgSize.Length / 1024 > 200 Then
                MessageBox.Show(StringTable2.GetString(63159) & (imgSize.Length / 1024) & StringTable2.GetString(63210) & StringTable2.GetString(63221), StringTable2.GetString(3923), MessageBoxButtons.OK, MessageBoxIcon.Information)
                _signatureFilePath = _emptySignaturePath
                Exit Sub
            End If
            img = Image.FromFile(_signatureFilePath)
            ' As with the logo, a signature is rejected here only when both width and height
            ' exceed their limits.
            If img.Width > ResourceReader.ReadInt32(32820) And img.Height > ResourceReader.ReadInt32(32824) Then
                MessageBox.Show(StringTable2.GetString(63292) & (img.Width & StringTable2.GetString(63210)) & StringTable2.GetString(63353) & (img.Height & StringTable2.GetString(63210)) & StringTable2.GetString(63497), StringTable2.GetString(3923), CType(ResourceReader.ReadInt32(32852), MessageBoxButtons), CType(ResourceReader.ReadInt32(32856), MessageBoxIcon))
                img.Dispose()
                _signatureFilePath = _emptySignaturePath
                Exit Sub
            End If
            img.Dispose()
            picSignature.Image = Image.FromFile(_signatureFilePath)
        End If
    End Sub

    ''' <summary>
    ''' Restores the default image in picSignature and sets the stored signature path to "".
    ''' </summary>
    Private Sub OnSignaturePathClear(sender As Object, e As EventArgs)
        picSignature.Image = Image.FromFile(DatabaseModule.MessageText & StringTable2.GetString(61446))
        _signatureFilePath = ""
    End Sub

    ''' <summary>
    ''' Setting SuppressKeyPress to True keeps Enter from reaching the control. The key sequence
    ''' from string-table entry 11733 is sent in its place.
    ''' </summary>
    Private Sub OnFieldOneKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            ' SendKeys.Send queues the keystrokes to the active control, so they act after this
            ' handler returns.
            SendKeys.Send(StringTable2.GetString(11733))
        Else
            e.SuppressKeyPress = False
        End If
    End Sub

    ''' <summary>
    ''' Has the same behaviour as OnFieldOneKeyDown, for the second field.
    ''' </summary>
    Private Sub OnFieldTwoKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send(StringTable2.GetString(11733))
        Else
            e.SuppressKeyPress = False
        End If
    End Sub

    ''' <summary>
    ''' Has the same behaviour as OnFieldOneKeyDown, for the third field.
    ''' </summary>
    Private Sub OnFieldThreeKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send(StringTable2.GetString(11733))
        Else
            e.SuppressKeyPress = False
        End If
    End Sub

    ''' <summary>
    ''' A character whose code equals the configured value is swallowed and replaced by the same
    ''' sent sequence as in the KeyDown handlers.
    ''' </summary>
    Private Sub OnFieldOneKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) = ResourceReader.ReadInt32(32896) Then
            e.Handled = True
            SendKeys.Send(StringTable2.GetString(11733))
        Else
            ' Any character for which IsWeekendDay returns True on its code is discarded. All
            ' other characters reach the field.
            e.Handled = StringDateHelpers.IsWeekendDay(Asc(e.KeyChar))
        End If
    End Sub

    ''' <summary>
    ''' Has the same filtering as OnFieldOneKeyPress, with its own configured character code.
    ''' </summary>
    Private Sub OnFieldTwoKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) = ResourceReader.ReadInt32(32904) Then
            e.Handled = True
            SendKeys.Send(StringTable2.GetString(11733))
        Else
            e.Handled = StringDateHelpers.IsWeekendDay(Asc(e.KeyChar))
        End If
    End Sub

    ''' <summary>
    ''' Has the same filtering as OnFieldOneKeyPress, for the third field.
    ''' </summary>
    Private Sub OnFieldThreeKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) = ResourceReader.ReadInt32(32912) Then
            e.Handled = True
            SendKeys.Send(StringTable2.GetString(11733))
        Else
            e.Handled = StringDateHelpers.IsWeekendDay(Asc(e.KeyChar))
        End If
    End Sub

End Class
