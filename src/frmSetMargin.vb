' Lets the user edit four top-margin values, two for the five-layer receipt and two for the
' six-layer receipt, held in AppFlags and saved under the Margin section through SettingsStore.
' Load copies the current AppFlags values into four numeric boxes. Each box's Enter/Leave handler
' copies the box value back (three of them only when it is zero or more) and writes it to the
' settings. When the invoice detail form's grid holds more than one row and its receipt selector
' matches that box's layer count, the handler also rebuilds that receipt and shows it in the
' invoice form's viewer. Enter in a box is turned into Tab so focus moves through the boxes and
' triggers those handlers.
Imports DevExpress
Imports Support

Public Class frmSetMargin
    ''' <summary>
    ''' Disposing here releases the form's controls as soon as it closes; SuppressFinalize then
    ''' skips finalization because the object is already disposed.
    ''' </summary>
    Private Sub frmSetMargin_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
        GC.SuppressFinalize(Me)
    End Sub

    Private Sub frmSetMargin_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub frmSetMargin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Range and decimal places are set before Value so the stored setting is checked against
        ' the final range; a stored value outside -1 to 9999999999.99 makes the Value assignment
        ' throw.
        With Top5Layer1Input
            .DecimalPlaces = 2
            .Maximum = 9999999999.99
            .TextAlign = HorizontalAlignment.Left
            .Minimum = -1
            .Increment = 1
            .Value = CDec(AppFlags.Top5Layer1)
        End With
        With Top5Layer2Input
            .DecimalPlaces = 2
            .Maximum = 9999999999.99
            .TextAlign = HorizontalAlignment.Left
            .Minimum = -1
            .Increment = 1
            .Value = CDec(AppFlags.Top5Layer2)
        End With
        With Top6Layer1Input
            .DecimalPlaces = 2
            .Maximum = 9999999999.99
            .TextAlign = HorizontalAlignment.Left
            .Minimum = -1
            .Increment = 1
            .Value = CDec(AppFlags.Top6Layer1)
        End With
        With Top6Layer2Input
            .DecimalPlaces = 2
            .Maximum = 9999999999.99
            .TextAlign = HorizontalAlignment.Left
            .Minimum = -1
            .Increment = 1
            .Value = CDec(AppFlags.Top6Layer2)
        End With
    End Sub

    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Private Sub Top5Layer1Input_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Top5Layer1Input.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                e.SuppressKeyPress = True
                ' Enter is suppressed and turned into Tab so focus moves on, which stores this box's
                ' value and fires the next box's Enter handler.
                SendKeys.Send("{TAB}")
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Runs when the box gains or loses focus, so an edit is stored when focus moves away from
    ''' the box.
    ''' </summary>
    Private Sub Top5Layer1Input_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Top5Layer1Input.Enter, Top5Layer1Input.Leave
        ' A negative entry is not stored: the box is reset to 0 while AppFlags keeps its old
        ' value, so that old value is what gets written below. For example, with
        ' AppFlags.Top5Layer1 at 3.5 and -1 typed, the box shows 0 and 3.5 is saved; the next
        ' entry or exit then stores 0.
        If CDbl(Top5Layer1Input.Value) >= 0 Then
            AppFlags.Top5Layer1 = CDbl(Top5Layer1Input.Value)
        Else
            Top5Layer1Input.Value = 0
        End If
        ' My.Forms returns the invoice detail form's default instance, whose receipt preview is
        ' redrawn below.
        Dim ARZ As frmInvoiceDetail = My.Forms.frmInvoiceDetail
        ' The preview is rebuilt only when the grid has two or more rows and index 0, the
        ' five-layer receipt, is selected; with a single row or another selection nothing is
        ' redrawn.
        If ARZ.GridViewDetail.RowCount > 1 Then
            Select Case ARZ.cboReceiptForm.SelectedIndex
                Case 0
                    Dim oARZ As arReceiptForm5Layer = New arReceiptForm5Layer
                    oARZ.Run()
                    ARZ.ReceiptViewer.ReportViewer.Zoom = 1.0F
                    ARZ.ReceiptViewer.Document = oARZ.Document
            End Select
        End If
        ' CStr uses the current culture's decimal separator.
        SettingsStore.Write("Margin", "Top5Layer1", CStr(AppFlags.Top5Layer1))
        ARZ = Nothing
    End Sub

    Private Sub Top5Layer2Input_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Top5Layer2Input.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                e.SuppressKeyPress = True
                SendKeys.Send("{TAB}")
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub Top5Layer2Input_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Top5Layer2Input.Enter, Top5Layer2Input.Leave
        ' The value is stored without a sign check, so anything down to the box minimum of -1
        ' reaches AppFlags and the settings.
        AppFlags.Top5Layer2 = CDbl(Top5Layer2Input.Value)
        ' This value is saved on every entry and exit, whatever the invoice grid holds.
        SettingsStore.Write("Margin", "Top5Layer2", CStr(AppFlags.Top5Layer2))
        Dim ARZ As frmInvoiceDetail = My.Forms.frmInvoiceDetail
        If ARZ.GridViewDetail.RowCount > 1 Then
            Select Case ARZ.cboReceiptForm.SelectedIndex
                Case 0
                    Dim oARZ As arReceiptForm5Layer = New arReceiptForm5Layer
                    oARZ.Run()
                    ARZ.ReceiptViewer.ReportViewer.Zoom = 1.0F
                    ARZ.ReceiptViewer.Document = oARZ.Document
            End Select
        End If
        ARZ = Nothing
    End Sub

    Private Sub Top6Layer1Input_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Top6Layer1Input.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                e.SuppressKeyPress = True
                SendKeys.Send("{TAB}")
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub Top6Layer1Input_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Top6Layer1Input.Enter, Top6Layer1Input.Leave
        If CDbl(Top6Layer1Input.Value) >= 0 Then
            AppFlags.Top6Layer1 = CDbl(Top6Layer1Input.Value)
        Else
            Top6Layer1Input.Value = 0
        End If
        Dim ARZ As frmInvoiceDetail = My.Forms.frmInvoiceDetail
        If ARZ.GridViewDetail.RowCount > 1 Then
            ' Index 1 selects the six-layer receipt, so only the two six-layer boxes refresh the
            ' preview for it, just as the five-layer boxes refresh only for index 0.
            Select Case ARZ.cboReceiptForm.SelectedIndex
                Case 1
                    Dim oARZ As arReceiptForm6Layer = New arReceiptForm6Layer
                    oARZ.Run()
                    ARZ.ReceiptViewer.ReportViewer.Zoom = 1.0F
                    ARZ.ReceiptViewer.Document = oARZ.Document
            End Select
        End If
        SettingsStore.Write("Margin", "Top6Layer1", CStr(AppFlags.Top6Layer1))
        ARZ = Nothing
    End Sub

    Private Sub Top6Layer2Input_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Top6Layer2Input.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                e.SuppressKeyPress = True
                SendKeys.Send("{TAB}")
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub Top6Layer2Input_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Top6Layer2Input.Enter, Top6Layer2Input.Leave
        If CDbl(Top6Layer2Input.Value) >= 0 Then
            AppFlags.Top6Layer2 = CDbl(Top6Layer2Input.Value)
        Else
            Top6Layer2Input.Value = 0
        End If
        ' The setting is written before the receipt is rebuilt, so it is saved even if the rebuild
        ' throws.
        SettingsStore.Write("Margin", "Top6Layer2", CStr(AppFlags.Top6Layer2))
        Dim ARZ As frmInvoiceDetail = My.Forms.frmInvoiceDetail
        If ARZ.GridViewDetail.RowCount > 1 Then
            Select Case ARZ.cboReceiptForm.SelectedIndex
                Case 1
                    Dim oARZ As arReceiptForm6Layer = New arReceiptForm6Layer
                    oARZ.Run()
                    ARZ.ReceiptViewer.ReportViewer.Zoom = 1.0F
                    ARZ.ReceiptViewer.Document = oARZ.Document
            End Select
        End If
        ARZ = Nothing
    End Sub
End Class
