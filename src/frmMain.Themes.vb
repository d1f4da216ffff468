' Handlers for the main form's help, about, toolbar switch, theme and quotation menu items. Each
' theme handler reads a theme number and a style from ResourceReader, passes them with ribbon and
' bar colours to ApplyThemeSettings, then persists the number through SettingsStore under the same
' section and key ids that SaveStyleOption writes to the INI file. The toolbar switch follows the
' same pattern with a boolean. The quotation handler brings forward an open detail or main
' quotation window, or opens the main one inside this form.
Imports DevComponents.DotNetBar
Imports Support

Partial Public Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Process.Start hands the looked-up string to the shell, which opens it with whatever handler
    ''' is associated with it.
    ''' </summary>
    Private Sub OpenManual(sender As System.Object, e As System.EventArgs) Handles itemHelp.Click
        Process.Start(StringTable2.GetString(177776))
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause, so it runs only when attached with AddHandler. It does
    ''' the same thing as OpenManual with a different string.
    ''' </summary>
    Private Sub OpenSupportSite(sender As System.Object, e As System.EventArgs)
        Process.Start(StringTable2.GetString(177819))
    End Sub

    Private Sub OnToolBarSwitchChanged(sender As Object, e As System.EventArgs) Handles swToolBar.ValueChanged
        ' Both branches set the closed-tabs menu visibility and _isInitialized from resource
        ' integers, where any nonzero value means True. The branch is chosen by the bar manager's
        ' visible state.
        If VisibleStateReader.Invoke(Me.barManager) Then
            MenuItemVisibilitySetter.Invoke(Me.mnuClosedTabs, ResourceReader.ReadInt32(82980) <> 0)
            _isInitialized = ResourceReader.ReadInt32(82984) <> 0
        Else
            MenuItemVisibilitySetter.Invoke(Me.mnuClosedTabs, ResourceReader.ReadInt32(82988) <> 0)
            _isInitialized = ResourceReader.ReadInt32(82992) <> 0
        End If
        ' CStr stores the flag as the text "True" or "False".
        SettingsStore.WriteValue(StringTable2.GetString(148555), StringTable2.GetString(148568), CStr(_isInitialized))
    End Sub

    ''' <summary>
    ''' Sets the INI key, stamps a second key in the same section with DatabaseModule.LabelText, and
    ''' then saves the whole file. Saving last means both values reach _configFilePath together.
    ''' </summary>
    Private Sub SaveBooleanOption(ByVal x As Boolean)
        _iniConfig.GetSection(StringTable2.GetString(3452)).GetKey(StringTable2.GetString(148568)).Value = CStr(x)
        _iniConfig.SetKeyValue(StringTable2.GetString(3452), StringTable2.GetString(3467), DatabaseModule.LabelText)
        _iniConfig.Save(_configFilePath)
    End Sub

    ''' <summary>
    ''' Like SaveBooleanOption, but it writes the style key. A byte of 3 is stored as "3".
    ''' </summary>
    Private Sub SaveStyleOption(ByVal x As Byte)
        _iniConfig.GetSection(StringTable2.GetString(3452)).GetKey(StringTable2.GetString(148589)).Value = CStr(x)
        _iniConfig.SetKeyValue(StringTable2.GetString(3452), StringTable2.GetString(3467), DatabaseModule.LabelText)
        _iniConfig.Save(_configFilePath)
    End Sub

    Private Sub ApplyStyleVariant1(sender As Object, e As System.EventArgs) Handles itemOffice2016.Click
        ' CByte throws OverflowException if the resource value is outside 0 to 255. The CType to
        ' eStyle on the next line accepts any integer without a range check.
        _themeIndex = CByte(ResourceReader.ReadInt32(82996))
        ' _themeIndex is assigned first because the same number drives ApplyThemeSettings' menu
        ' check marks and is the value persisted afterwards.
        ApplyThemeSettings(_themeIndex, WhiteColorGetter.Invoke(), WhiteColorGetter.Invoke(), CType(ResourceReader.ReadInt32(83000), eStyle))
        SettingsStore.WriteValue(StringTable2.GetString(148555), StringTable2.GetString(148589), CStr(_themeIndex))
    End Sub

    Private Sub ApplyStyleVariant2(sender As Object, e As System.EventArgs) Handles itemOffice2010Blue.Click
        _themeIndex = CByte(ResourceReader.ReadInt32(83004))
        ApplyThemeSettings(_themeIndex, BlackColorGetter.Invoke(), BlackColorGetter.Invoke(), CType(ResourceReader.ReadInt32(83008), eStyle))
        SettingsStore.WriteValue(StringTable2.GetString(148555), StringTable2.GetString(148589), CStr(_themeIndex))
    End Sub

    Private Sub ApplyStyleVariant3(sender As Object, e As System.EventArgs) Handles itemOffice2007Blue.Click
        _themeIndex = CByte(ResourceReader.ReadInt32(83012))
        ApplyThemeSettings(_themeIndex, BlackColorGetter.Invoke(), BlackColorGetter.Invoke(), CType(ResourceReader.ReadInt32(83016), eStyle))
        SettingsStore.WriteValue(StringTable2.GetString(148555), StringTable2.GetString(148589), CStr(_themeIndex))
    End Sub

    Private Sub ApplyStyleVariant4(sender As Object, e As System.EventArgs) Handles itemMetro.Click
        _themeIndex = CByte(ResourceReader.ReadInt32(83020))
        ApplyThemeSettings(_themeIndex, BlackColorGetter.Invoke(), BlackColorGetter.Invoke(), CType(ResourceReader.ReadInt32(83024), eStyle))
        ' This runs after ApplyThemeSettings, which never touches statusBar. With the other
        ' variants, the status bar keeps whatever colour it already had.
        ControlBackColorSetter.Invoke(Me.statusBar, BlackColorGetter.Invoke())
        SettingsStore.WriteValue(StringTable2.GetString(148555), StringTable2.GetString(148589), CStr(_themeIndex))
    End Sub

    Private Sub ApplyStyleVariant5(sender As Object, e As System.EventArgs) Handles itemMobile2014.Click
        _themeIndex = CByte(ResourceReader.ReadInt32(83028))
        ApplyThemeSettings(_themeIndex, WhiteColorGetter.Invoke(), WhiteColorGetter.Invoke(), CType(ResourceReader.ReadInt32(83032), eStyle))
        ' This variant paints the ribbon and bar manager white but the status bar black.
        ControlBackColorSetter.Invoke(Me.statusBar, BlackColorGetter.Invoke())
        SettingsStore.WriteValue(StringTable2.GetString(148555), StringTable2.GetString(148589), CStr(_themeIndex))
    End Sub

    Private Sub ApplyStyleVariant6(sender As Object, e As System.EventArgs) Handles itemVS2012Light.Click
        _themeIndex = CByte(ResourceReader.ReadInt32(83036))
        ApplyThemeSettings(_themeIndex, BlackColorGetter.Invoke(), BlackColorGetter.Invoke(), CType(ResourceReader.ReadInt32(83040), eStyle))
        SettingsStore.WriteValue(StringTable2.GetString(148555), StringTable2.GetString(148589), CStr(_themeIndex))
    End Sub

    Private Sub ApplyStyleVariant7(sender As Object, e As System.EventArgs) Handles itemOffice2010Black.Click
        _themeIndex = CByte(ResourceReader.ReadInt32(83044))
        ApplyThemeSettings(_themeIndex, WhiteColorGetter.Invoke(), WhiteColorGetter.Invoke(), CType(ResourceReader.ReadInt32(83048), eStyle))
        SettingsStore.WriteValue(StringTable2.GetString(148555), StringTable2.GetString(148589), CStr(_themeIndex))
    End Sub

    ''' <summary>
    ''' c1 colours the ribbon and c2 colours the bar manager. Afterwards, all seven theme items are
    ''' reset from resource values before one of them is set again.
    ''' </summary>
    Private Sub ApplyThemeSettings(ByVal btChangeSkin As Byte, ByVal c1 As System.Drawing.Color, ByVal c2 As System.Drawing.Color, ByRef rStyle As eStyle)
        Me.StyleManager1.ManagerStyle = rStyle
        ControlBackColorSetter.Invoke(Me.RibbonControl1, c1)
        ControlBackColorSetter.Invoke(Me.barManager, c2)
        Me.itemOffice2016.Checked = ResourceReader.ReadInt32(83052) <> 0
        Me.itemOffice2010Blue.Checked = ResourceReader.ReadInt32(83056) <> 0
        Me.itemOffice2007Blue.Checked = ResourceReader.ReadInt32(83060) <> 0
        Me.itemMetro.Checked = ResourceReader.ReadInt32(83064) <> 0
        Me.itemMobile2014.Checked = ResourceReader.ReadInt32(83068) <> 0
        Me.itemVS2012Light.Checked = ResourceReader.ReadInt32(83072) <> 0
        Me.itemOffice2010Black.Checked = ResourceReader.ReadInt32(83076) <> 0
        ' The Byte is widened to Integer for the subtraction, so it cannot underflow. For example,
        ' with a base of 1 and btChangeSkin of 3, the difference is 2 and selects
        ' itemOffice2007Blue. A difference outside 0 to 6 matches no case and leaves the reset
        ' states as they are.
        Select Case btChangeSkin - ResourceReader.ReadInt32(83080)
            Case 0
                Me.itemOffice2016.Checked = ResourceReader.ReadInt32(83084) <> 0
            Case 1
                Me.itemOffice2010Blue.Checked = ResourceReader.ReadInt32(83088) <> 0
            Case 2
                Me.itemOffice2007Blue.Checked = ResourceReader.ReadInt32(83092) <> 0
            Case 3
                Me.itemMetro.Checked = ResourceReader.ReadInt32(83096) <> 0
            Case 4
                Me.itemMobile2014.Checked = ResourceReader.ReadInt32(83100) <> 0
            Case 5
                Me.itemVS2012Light.Checked = ResourceReader.ReadInt32(83104) <> 0
            Case 6
                Me.itemOffice2010Black.Checked = ResourceReader.ReadInt32(83108) <> 0
        End Select
    End Sub

    Private Sub OpenAbout(sender As Object, e As System.EventArgs) Handles itemAbout.Click
        ' This shows the default instance of frmSampleForm modally, and it blocks until the dialog
        ' closes.
        My.Forms.frmSampleForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' This has no Handles clause, and it opens the same dialog as OpenAbout.
    ''' </summary>
    Private Sub ConfirmDialogHandler(sender As Object, e As System.EventArgs)
        My.Forms.frmSampleForm.ShowDialog()
    End Sub

    Private Sub ShowQuotationWindow(sender As Object, e As System.EventArgs) Handles itemQuotation.Click
        Dim frmDetail As frmQuotationDetail
        Dim frmQuotation, frmNewQuotation As frmQuotationMain
        ' Application.OpenForms includes MDI children, so a detail window already inside this form
        ' is found. The detail window takes precedence over the main quotation window.
        Dim blnOpen As Boolean = Application.OpenForms.OfType(Of frmQuotationDetail)().Any()
        If blnOpen Then
            frmDetail = My.Forms.frmQuotationDetail
            frmDetail.Focus()
            frmDetail.Dock = CType(ResourceReader.ReadInt32(83112), DockStyle)
            frmDetail = QuotationDetailFormHolder.QuotationDetailForm
        Else
            blnOpen = Application.OpenForms.OfType(Of frmQuotationMain)().Any()
            If blnOpen Then
                frmQuotation = My.Forms.frmQuotationMain
                frmQuotation.Focus()
                frmQuotation.Dock = CType(ResourceReader.ReadInt32(83116), DockStyle)
                frmQuotation = QuotationMainFormHolder.QuotationMainForm
            Else
                ' The My.Forms default instance is created on first access, or again after the
                ' previous one was disposed.
                frmNewQuotation = My.Forms.frmQuotationMain
                ' MdiParent is set before Show so the window opens inside this form's client area
                ' rather than as a separate top-level window.
                frmNewQuotation.MdiParent = Me
                frmNewQuotation.Dock = CType(ResourceReader.ReadInt32(83120), DockStyle)
                frmNewQuotation.Show()
                frmNewQuotation = QuotationMainFormHolder.QuotationMainForm
            End If
        End If
    End Sub
End Class
