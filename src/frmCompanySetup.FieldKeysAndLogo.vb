' Handles three kinds of input on the company setup form: reloading a combo box after a prompt,
' per-field keystroke filtering, and choosing or clearing a logo picture. Every threshold, key
' code and flag is read from Support.ResourceReader, and every text comes from
' Support.StringTable2, so behaviour depends on those tables rather than on literals. The logo
' path is kept in _imagePath, with _previousImagePath as the value restored whenever a chosen file
' is rejected. The field key handlers have no Handles clause here, so they must be attached to
' their controls at run time before they take effect.
Imports System.IO

Partial Public Class frmCompanySetup
    Inherits System.Windows.Forms.Form

#Region "Class Member"
#End Region ' Class Member

#Region "Save Part"
    ''' <summary>
    ''' Sets the dialog caption and shows the active document's prompt modally, then refills
    ''' newComboBox only if DatabaseModule reports an open reader afterwards, so dismissing the
    ''' prompt without opening one leaves the combo untouched.
    ''' </summary>
    Private Sub OnProvinceClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProvince.Click
        Support.DatabaseModule.Caption = Support.StringTable2.GetString(62543)
        Support.ModalDialogShower.Invoke(Support.ReportContext.ActiveDocument.Prompt)
        If Support.DatabaseModule.IsReaderOpen Then
            Dim displayName As String
            ' Both branches load the combo with the same three table strings; only when the
            ' _isNewRecord flag (as 0 or 1) equals the configured value is the query text also
            ' set, from a string built out of _companyId.
            If If(_isNewRecord, 1, 0) = Support.ResourceReader.ReadInt32(31748) Then
                Support.ComboBoxLoader.Invoke(_comboBoxData, Me.newComboBox, Support.StringTable2.GetString(53489),
                                              Support.StringTable2.GetString(53512), Support.StringTable2.GetString(53537))
                displayName = Support.DayHolder.Run(Support.StringTable2.GetString(62560), Support.SelfHolder007.Run(_companyId))
                Support.ComboBoxQueryTextSetter.Invoke(_comboBoxData, Me.newComboBox, displayName, Support.StringTable2.GetString(53512))
            Else
                Support.ComboBoxLoader.Invoke(_comboBoxData, Me.newComboBox, Support.StringTable2.GetString(53489),
                                              Support.StringTable2.GetString(53512), Support.StringTable2.GetString(53537))
            End If
        End If
    End Sub
#End Region ' Save Part

#Region "Key Part"
    ''' <summary>
    ''' Compares the pressed key code with a configured value; on a match it sets SuppressKeyPress
    ''' from another configured value and passes a fixed table string to SlotHolder130.Run,
    ''' otherwise the key passes through unchanged.
    ''' </summary>
    Private Sub OnEnterKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If CInt(Support.KeyCodeReader.Invoke(e)) = Support.ResourceReader.ReadInt32(31752) Then
            Support.SuppressKeyPressSetter.Invoke(e, Support.ResourceReader.ReadInt32(31756) <> 0)
            Support.SlotHolder130.Run(Support.StringTable2.GetString(11733))
        End If
    End Sub

    ''' <summary>
    ''' Each FieldKeyPress handler follows the same pattern with its own pair of configured values:
    ''' the matching character is marked handled from the second value and triggers
    ''' SlotHolder130.Run, while every other character gets Handled set to a helper's result on its
    ''' code, so characters for which the helper returns True never reach the control.
    ''' </summary>
    Private Sub OnFirstFieldKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Support.KeyCharCodeReader.Invoke(Support.InstanceHolder023.Invoke(e)) = Support.ResourceReader.ReadInt32(31760) Then
            Support.KeyPressHandledSetter.Invoke(e, Support.ResourceReader.ReadInt32(31764) <> 0)
            Support.SlotHolder130.Run(Support.StringTable2.GetString(11733))
        Else
            ' Handled is assigned on every path, so a character that fails the helper comparison
            ' is always explicitly let through rather than keeping any earlier Handled value.
            Support.KeyPressHandledSetter.Invoke(e, Support.StringDateHelpers.IsWeekendDay(Support.KeyCharCodeReader.Invoke(Support.InstanceHolder023.Invoke(e))))
        End If
    End Sub

    Private Sub OnSecondFieldKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Support.KeyCharCodeReader.Invoke(Support.InstanceHolder023.Invoke(e)) = Support.ResourceReader.ReadInt32(31768) Then
            Support.KeyPressHandledSetter.Invoke(e, Support.ResourceReader.ReadInt32(31772) <> 0)
            Support.SlotHolder130.Run(Support.StringTable2.GetString(11733))
        Else
            Support.KeyPressHandledSetter.Invoke(e, Support.StringDateHelpers.IsWeekendDay(Support.KeyCharCodeReader.Invoke(Support.InstanceHolder023.Invoke(e))))
        End If
    End Sub

    Private Sub OnThirdFieldKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Support.KeyCharCodeReader.Invoke(Support.InstanceHolder023.Invoke(e)) = Support.ResourceReader.ReadInt32(31776) Then
            Support.KeyPressHandledSetter.Invoke(e, Support.ResourceReader.ReadInt32(31780) <> 0)
            Support.SlotHolder130.Run(Support.StringTable2.GetString(11733))
        Else
            Support.KeyPressHandledSetter.Invoke(e, Support.StringDateHelpers.IsWeekendDay(Support.KeyCharCodeReader.Invoke(Support.InstanceHolder023.Invoke(e))))
        End If
    End Sub

    ''' <summary>
    ''' Differs from most sibling handlers by filtering non-matching characters with
    ''' IsSignedDigitCode instead of IsWeekendDay.
    ''' </summary>
    Private Sub OnFourthFieldKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Support.KeyCharCodeReader.Invoke(Support.InstanceHolder023.Invoke(e)) = Support.ResourceReader.ReadInt32(31784) Then
            Support.KeyPressHandledSetter.Invoke(e, Support.ResourceReader.ReadInt32(31788) <> 0)
            Support.SlotHolder130.Run(Support.StringTable2.GetString(11733))
        Else
            Support.KeyPressHandledSetter.Invoke(e, Support.StringDateHelpers.IsSignedDigitCode(Support.KeyCharCodeReader.Invoke(Support.InstanceHolder023.Invoke(e))))
        End If
    End Sub

    Private Sub OnFifthFieldKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Support.KeyCharCodeReader.Invoke(Support.InstanceHolder023.Invoke(e)) = Support.ResourceReader.ReadInt32(31792) Then
            Support.KeyPressHandledSetter.Invoke(e, Support.ResourceReader.ReadInt32(31796) <> 0)
            Support.SlotHolder130.Run(Support.StringTable2.GetString(11733))
        Else
            Support.KeyPressHandledSetter.Invoke(e, Support.StringDateHelpers.IsWeekendDay(Support.KeyCharCodeReader.Invoke(Support.InstanceHolder023.Invoke(e))))
        End If
    End Sub

    Private Sub OnSixthFieldKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Support.KeyCharCodeReader.Invoke(Support.InstanceHolder023.Invoke(e)) = Support.ResourceReader.ReadInt32(31800) Then
            Support.KeyPressHandledSetter.Invoke(e, Support.ResourceReader.ReadInt32(31804) <> 0)
            Support.SlotHolder130.Run(Support.StringTable2.GetString(11733))
        Else
            Support.KeyPressHandledSetter.Invoke(e, Support.StringDateHelpers.IsWeekendDay(Support.KeyCharCodeReader.Invoke(Support.InstanceHolder023.Invoke(e))))
        End If
    End Sub

    Private Sub OnSeventhFieldKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Support.KeyCharCodeReader.Invoke(Support.InstanceHolder023.Invoke(e)) = Support.ResourceReader.ReadInt32(31808) Then
            Support.KeyPressHandledSetter.Invoke(e, Support.ResourceReader.ReadInt32(31812) <> 0)
            Support.SlotHolder130.Run(Support.StringTable2.GetString(11733))
        Else
            Support.KeyPressHandledSetter.Invoke(e, Support.StringDateHelpers.IsWeekendDay(Support.KeyCharCodeReader.Invoke(Support.InstanceHolder023.Invoke(e))))
        End If
    End Sub

    ''' <summary>
    ''' Like the fourth field, filters with IsSignedDigitCode; the other six handlers use
    ''' IsWeekendDay.
    ''' </summary>
    Private Sub OnEighthFieldKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Support.KeyCharCodeReader.Invoke(Support.InstanceHolder023.Invoke(e)) = Support.ResourceReader.ReadInt32(31816) Then
            Support.KeyPressHandledSetter.Invoke(e, Support.ResourceReader.ReadInt32(31820) <> 0)
            Support.SlotHolder130.Run(Support.StringTable2.GetString(11733))
        Else
            Support.KeyPressHandledSetter.Invoke(e, Support.StringDateHelpers.IsSignedDigitCode(Support.KeyCharCodeReader.Invoke(Support.InstanceHolder023.Invoke(e))))
        End If
    End Sub
#End Region ' Key Part

#Region "LogoImage part"
    ''' <summary>
    ''' Lets the user pick a logo file and shows it in picLogo only after three checks in a fixed
    ''' order: file validity, file size, then pixel dimensions. Each rejection shows a message,
    ''' restores _imagePath from _previousImagePath and exits, so picLogo keeps its earlier image.
    ''' </summary>
    Private Sub OnBrowseImageClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim dialog As OpenFileDialog = Support.OpenFileDialogFactory.Run()
        Dim logoImage As System.Drawing.Image
        Dim fileInfo As FileInfo
        ' The dialog's initial file name is seeded from DatabaseModule.MessageText.
        Support.DialogFileNameSetter.Invoke(dialog, Support.DatabaseModule.MessageText)
        Support.FileDialogTitleSetter.Invoke(dialog, Support.StringTable2.GetString(62890))
        Support.FileDialogFilterSetter.Invoke(dialog, Support.StringTable2.GetString(62917))
        Support.FileDialogFilterIndexSetter.Invoke(dialog, Support.ResourceReader.ReadInt32(31824))
        Support.RestoreDirectorySetter.Invoke(dialog, Support.ResourceReader.ReadInt32(31828) <> 0)
        Dim messageParts As String()
        ' Any dialog result other than the configured one, such as a cancel, skips everything and
        ' leaves _imagePath unchanged.
        If CInt(Support.DialogShower.Invoke(dialog)) = Support.ResourceReader.ReadInt32(31832) Then
            ' _imagePath is overwritten before validation, which is why every rejection branch
            ' below must put _previousImagePath back.
            _imagePath = Support.FileDialogFileNameReader.Invoke(dialog)
            ' The validity result is turned into 0 or 1 and compared with a configured value, so
            ' rejection happens when the flag equals that value.
            If If(Support.StringDateHelpers.IsValidImageFile(Support.FileDialogFileNameReader.Invoke(dialog)), 1, 0) = Support.ResourceReader.ReadInt32(31836) Then
                Support.MessageBoxShower.Invoke(Support.StringTable2.GetString(63042), Support.StringTable2.GetString(3688),
                                                                              CType(Support.ResourceReader.ReadInt32(31840), MessageBoxButtons),
                                                                              CType(Support.ResourceReader.ReadInt32(31844), MessageBoxIcon))
                _imagePath = _previousImagePath
                Exit Sub
            End If
            fileInfo = Support.FileInfoFactory.Run(_imagePath)
            ' The size test divides the byte length by one configured divisor and compares the
            ' result with a configured limit; the message text uses a separate divisor, so the
            ' shown figure need not be in the units of the test.
            If Support.FileSizeReader.Invoke(fileInfo) / Support.ResourceReader.ReadDouble(31848) > Support.ResourceReader.ReadDouble(31856) Then
                Support.MessageBoxShower.Invoke(Support.InstanceHolder095.Run(Support.StringTable2.GetString(63159),
                                                                           Support.SlotHolder026.Run(Support.FileSizeReader.Invoke(fileInfo) / Support.ResourceReader.ReadDouble(31864), Support.StringTable2.GetString(63210)),
                                                                           Support.StringTable2.GetString(63221)),
                                                                           Support.StringTable2.GetString(3923),
                                                                           CType(Support.ResourceReader.ReadInt32(31872), MessageBoxButtons),
                                                                           CType(Support.ResourceReader.ReadInt32(31876), MessageBoxIcon))
                ' No image has been loaded at this point, so there is nothing to dispose before
                ' reverting.
                _imagePath = _previousImagePath
                Exit Sub
            End If
            ' The image is loaded only after the cheaper file checks pass, so oversized files are
            ' never decoded.
            logoImage = Support.SelfHolder013.Run(_imagePath)
            ' VB's And evaluates both readers and rejects only when width and height both exceed
            ' their limits. For example, an image over the width limit but within the height limit
            ' is accepted.
            If Support.ImageWidthReader.Invoke(logoImage) > Support.ResourceReader.ReadInt32(31880) And Support.ImageHeightReader.Invoke(logoImage) > Support.ResourceReader.ReadInt32(31884) Then
                ' The warning text is assembled in an array whose size and slot indexes all come
                ' from configuration, then joined by SharedHolder031.Run, with width and height
                ' each formatted through SlotHolder026.Run.
                messageParts = Support.StringArrayFactory.CreateStringArray(Support.ResourceReader.ReadInt32(31888))
                messageParts(Support.ResourceReader.ReadInt32(31892)) = Support.StringTable2.GetString(63292)
                messageParts(Support.ResourceReader.ReadInt32(31896)) = Support.SlotHolder026.Run(Support.ImageWidthReader.Invoke(logoImage), Support.StringTable2.GetString(63210))
                messageParts(Support.ResourceReader.ReadInt32(31900)) = Support.StringTable2.GetString(63353)
                messageParts(Support.ResourceReader.ReadInt32(31904)) = Support.SlotHolder026.Run(Support.ImageHeightReader.Invoke(logoImage), Support.StringTable2.GetString(63210))
                messageParts(Support.ResourceReader.ReadInt32(31908)) = Support.StringTable2.GetString(63392)
                Support.MessageBoxShower.Invoke(Support.SharedHolder031.Run(messageParts), Support.StringTable2.GetString(3923),
                                                                                CType(Support.ResourceReader.ReadInt32(31912), MessageBoxButtons),
                                                                                CType(Support.ResourceReader.ReadInt32(31916), MessageBoxIcon))
                ' The rejected image is disposed here because, unlike the accepted path, no
                ' control takes it over.
                logoImage.Dispose()
                _imagePath = _previousImagePath
                Exit Sub
            End If
            ' On success _previousImagePath is not updated, so a later rejected browse reverts to
            ' whatever value it held before this call.
            Support.PictureImageSetter.Invoke(Me.picLogo, logoImage)
        End If
    End Sub

    ''' <summary>
    ''' Replaces picLogo's image with one loaded from a path built from DatabaseModule.MessageText
    ''' and a fixed table string.
    ''' </summary>
    Private Sub OnClearImageClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteImg.Click
        Support.PictureImageSetter.Invoke(Me.picLogo, Support.SelfHolder013.Run(Support.DayHolder.Run(Support.DatabaseModule.MessageText, Support.StringTable2.GetString(61446))))
        ' The path is reset after the picture is replaced, so _imagePath no longer names the file
        ' chosen by browsing.
        _imagePath = ""
    End Sub
#End Region ' LogoImage part

End Class
