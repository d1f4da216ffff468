' Declares the form's event-bound controls and routes its KeyDown events to save, entry and close
' actions by each key's offset from a base key code read at runtime.
Imports Support

Partial Class frmReceivedDetail
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the class bind these controls' events.
    ''' </summary>
    Friend WithEvents CusAddressTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CusNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CusProvinceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CusEngCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents BangkokCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents PrintFragileCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents PaperFormButton As System.Windows.Forms.Button
    Friend WithEvents PrintNetTotalCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents PayMethodComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CalDateTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ShowDetailCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents PrintDescriptionCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents MoveUpButton As System.Windows.Forms.Button
    Friend WithEvents MoveDownButton As System.Windows.Forms.Button

    Private Sub HandleShortcutKey(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Subtracting the base gives a small offset. Only offsets 0, 2, 4, 5 and 7 act; any other
        ' key, including one below the base, does nothing.
        Select Case CInt(e.KeyCode) - ResourceReader.ReadInt32(115740)
            Case 0
                Me.ValidateAndSave(StringTable2.GetString(109562))
            Case 2
                Me.ProcessEntry(StringTable2.GetString(9452))
            Case 4
                ' The KeyEventArgs is passed on as the event arguments, so this handler receives a
                ' key event.
                Me.OnSaveClicked(sender, e)
            Case 5
                Me.ValidateAndSave(sender, e)
            Case 7
                ' Offset 7 closes the form.
                Me.Close()
        End Select
    End Sub
End Class
