' Sets up, runs and tears down the invoice form's menu, grid and keyboard handling.
' InitializeLayout sets the shared DatabaseModule.IsUpdating flag to True. OnFormLoad does the
' menu, grid-column and folder setup only while that flag is set, then clears it. Closing the form
' clears the menu settings and context menus.
Imports BelriRia.ModuleMain
Imports Support

Partial Public Class frmInvoiceData
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents DateRangeGroup As System.Windows.Forms.GroupBox
    Friend WithEvents SearchDateButton As System.Windows.Forms.Button
    Friend WithEvents DateEndPicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents DateBeginPicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents EndLabel As System.Windows.Forms.Label

    Private Sub OnFormLoad(sender As Object, e As EventArgs)
        If DatabaseModule.IsUpdating Then
            PrepareINIMenuSetting(Me.XpMenuBar, txtStatutDatabase.Text, chkExpandManDette.Checked, DatabaseModule.IsUpdating)
            InitializeGridColumns()
            CreateFolder(Me)

        End If

        DatabaseModule.LongValue = 0
        AutoEditMode(Me)
        ' Because the flag is cleared here, a later load with no new layout pass skips the menu
        ' and grid setup.
        DatabaseModule.IsUpdating = False
        txtRegle.Focus()

    End Sub


    Private Sub OnFormClosed(sender As Object, e As FormClosedEventArgs)

        ClearINIMenuSetting(Me)
        PurgeContextMenuCollection(Me)

    End Sub

    Private Sub OnKeyDown(sender As Object, e As KeyEventArgs)

        ' Delete, Insert, Enter and PageUp do nothing here; only PageDown and F2 act.
        Select Case e.KeyCode
            Case Keys.Delete

            Case Keys.Insert

            Case Keys.Enter

            Case Keys.PageUp

            Case Keys.PageDown
                ' The key event args are passed on as the click handler's EventArgs.
                Call OnCheckInvoiceClick(sender, e)

            Case Keys.F2
                Me.Close()
        End Select

    End Sub

    Private Sub InitializeLayout(sender As Object, e As EventArgs)

        ' The size is 10 pixels, not points, because of GraphicsUnit.Pixel.
        Label11.Font = New Font(Label11.Font.FontFamily, 10, FontStyle.Regular, GraphicsUnit.Pixel, 0)

        DynamicControlResize(Me, 102423)

        Button12.Location = New Point(259, 29)
        ' Puts Button13 against the right edge of txtRegle, one pixel below its top.
        Button13.Location = New Point(txtRegle.Left + txtRegle.Width, txtRegle.Top + 1)

        DatabaseModule.IsUpdating = True

        txtRegle.Focus()
        InitializeGridColumns()

        Me.Cursor = Cursors.Default

    End Sub

End Class
