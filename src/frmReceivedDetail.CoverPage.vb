' Filters keystrokes in the form's text boxes, mostly by turning Enter or a period into a Tab so
' focus moves on, and previews a cover page report in the swCoverPage viewer. Each preview path
' sets CoverPageType where it chooses a layout, then builds the report with GetCoverPage, runs it
' and hands its document to the viewer at 100% zoom. InitializeLayout puts a layout combo box into
' the viewer toolbar, and its selection drives OnPageTypeChanged alongside cboCoverLayout. The
' cover panel is enabled only while chkCoverPage is checked.
Option Strict Off
Option Explicit On

Partial Public Class frmReceivedDetail
    Inherits System.Windows.Forms.Form

    Private Sub RestrictKeyPressToDigits(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCusPostCode.KeyPress
        ' ASCII 46 is the period; it is swallowed and replaced by a Tab, so it moves focus instead
        ' of being typed.
        If Asc(e.KeyChar) = 46 Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        Else
            ' Only numeric characters and Backspace (code 8) get through; any other key is marked
            ' handled and dropped.
            e.Handled = Not (Char.IsNumber(e.KeyChar) OrElse Asc(e.KeyChar) = 8)
        End If
    End Sub

    Private Sub HandleReceivedKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtReceivedEntry.KeyDown
        ' Enter is consumed and sent on as Tab, so it advances focus without reaching the box.
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub RestrictKeyPressToDecimal(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) = 46 Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        Else
            ' Backspace is not exempted here, so it is dropped along with every other non-numeric
            ' key.
            e.Handled = Not (Char.IsNumber(e.KeyChar))
        End If
    End Sub

    Private Sub PreviewCoverPage(sender As Object, e As System.EventArgs) Handles btnPreview.Click
        Dim arcover As arCoverPage
        Dim ex As System.Exception

        ' An empty customer switches to the cover tab and focuses the box there before any report
        ' is built.
        If txtCoverCustomer.Text = "" Or String.IsNullOrEmpty(txtCoverCustomer.Text) Or Len(txtCoverCustomer.Text) = 0 Then
            MessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            tabMain.SelectedTab = tabCoverPage
            txtCoverCustomer.Focus()
        ElseIf cboCoverType.SelectedIndex = -1 Then
            MessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            cboCoverType.Focus()
        Else
            Try
                ' Any exception while building, running or showing the report lands in the Catch
                ' below instead of escaping the click.
                arcover = GetCoverPage()
                arcover.Run()
                swCoverPage.ReportViewer.Zoom = 1.0F
                swCoverPage.Document = arcover.Document
            Catch exCover As System.Exception
                ex = exCover
                ' Left returns at most 14 characters and returns a non-empty string for any
                ' non-empty message, so this branch is taken only when the message is empty.
                If Strings.Left(ex.Message, 14) = "" Then
                    MessageBox.Show("", ex.Message)
                Else
                    MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End Try
        End If
    End Sub

    Private Sub InitializeLayout()
        Dim ComboBoxEx1 As ComboBox = New ComboBox

        Dim ph As DataDynamics.ActiveReports.Toolbar.PlaceHolder = New DataDynamics.ActiveReports.Toolbar.PlaceHolder
        ' ph2 is the same object as ph, so the size set through it applies to the inserted
        ' placeholder.
        Dim ph2 As DataDynamics.ActiveReports.Toolbar.PlaceHolder = ph
        ph2.Size = New System.Drawing.Size(65, 25)

        ComboBoxEx1.DropDownStyle = ComboBoxStyle.DropDownList
        ' Index 0 selects the Additional layout and index 1 the Invoice layout in
        ' OnPageTypeChanged.
        AddHandler ComboBoxEx1.SelectedIndexChanged, AddressOf OnPageTypeChanged
        ComboBoxEx1.Items.Add("")
        ComboBoxEx1.Items.Add("")
        ComboBoxEx1.TabIndex = 16
        ComboBoxEx1.Size = New System.Drawing.Size(120, 20)
        ph.Control.Controls.Add(ComboBoxEx1)
        ph.Id = 100
        ' Both inserts use index 22, so the separator inserted next takes slot 22 and pushes the
        ' placeholder to 23, right after it.
        swCoverPage.Toolbar.Tools.Insert(22, ph)
        swCoverPage.Toolbar.Tools.Insert(22, New DataDynamics.ActiveReports.Toolbar.Separator)
    End Sub

    'Cover Page
    Private Sub ShowCoverPage(sender As Object, e As System.EventArgs)
        CoverPageType = ePreviewDoc.Additional

        Dim arcover As arCoverPage = GetCoverPage()
        arcover.Run()
        swCoverPage.ReportViewer.Zoom = 1.0F
        swCoverPage.Document = arcover.Document
    End Sub

    Private Sub ShowCoverPreview(sender As Object, e As System.EventArgs) Handles btnPaperForm.Click
        CoverPageType = ePreviewDoc.Invoice

        Dim arcover As arCoverPage = GetCoverPage()
        arcover.Run()
        swCoverPage.ReportViewer.Zoom = 1.0F
        swCoverPage.Document = arcover.Document
    End Sub

    Private Sub OnPageTypeChanged(sender As Object, e As System.EventArgs) Handles cboCoverLayout.SelectedIndexChanged

        ' The sender is cast rather than naming a control, so one handler serves both
        ' cboCoverLayout and the toolbar combo; an index other than 0 or 1, such as -1, renders
        ' nothing.
        Dim cmbctx As ComboBox = CType(sender, ComboBox)
        Select Case cmbctx.SelectedIndex
            Case 0
                CoverPageType = ePreviewDoc.Additional

                Dim arcover As arCoverPage = GetCoverPage()
                arcover.Run()
                swCoverPage.ReportViewer.Zoom = 1.0F
                swCoverPage.Document = arcover.Document

            Case 1
                CoverPageType = ePreviewDoc.Invoice

                Dim arcover As arCoverPage = GetCoverPage()
                arcover.Run()
                swCoverPage.ReportViewer.Zoom = 1.0F
                swCoverPage.Document = arcover.Document
        End Select

    End Sub

    Private Sub RestrictKeyPressToLetters(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Only Enter (code 13) is intercepted; every other key reaches the box unchanged.
        If Asc(e.KeyChar) = 13 Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub RestrictKeyPressToUpperLetters(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) = 13 Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub RestrictKeyPressToLowerLetters(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) = 13 Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub RestrictKeyPressToSymbols(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) = 13 Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub FilterKeyPressWithFallback(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) = 13 Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        Else
            ' Char.IsDigit accepts only decimal digits; Backspace and all other keys are dropped.
            e.Handled = Not (Char.IsDigit(e.KeyChar))
        End If
    End Sub

    Private Sub FilterKeyPressSimple(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) = 13 Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub HandleKeyDownShortcut(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub UpdateEnabledState(sender As Object, e As System.EventArgs) Handles chkCoverPage.CheckedChanged
        ' The panel's enabled state simply mirrors the check box.
        If chkCoverPage.Checked Then
            pnlCoverPage.Enabled = True
        Else
            pnlCoverPage.Enabled = False
        End If
    End Sub

End Class
