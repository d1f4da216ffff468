' Maps key presses on the form to employee actions. On each KeyDown, the pressed key's code is
' compared in turn with integers read from Support.ResourceReader. On the first match, the paired
' handler runs, usually only when the matching toolbar button is enabled. A key that matches none
' of the read values does nothing. The button fields are shared state: their Enabled and Visible
' flags decide which shortcuts are live.
Partial Class frmEmployee
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents NewButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents EditButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents DeleteButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ExportButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ReportButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents FindButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RefreshButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ImportButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ViewButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents HelpButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CloseButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PrintButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SaveButton2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents EmployeeGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents EmployeeGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents StatusLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents SearchButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents FilterButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ClearButton As DevComponents.DotNetBar.ButtonItem

    ''' <summary>
    ''' The branches are tested in order, so if two read values were equal, only the earlier branch
    ''' would run. The handlers receive the same sender and KeyEventArgs that the event supplied.
    ''' </summary>
    Private Sub HandleShortcutKeys(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Dim keyCode As Keys = e.KeyCode
        If CInt(keyCode) = Support.ResourceReader.ReadInt32(41556) Then
            If NewButton.Enabled Then
                Me.AddEmployee(sender, e)
            End If
        ElseIf CInt(keyCode) = Support.ResourceReader.ReadInt32(41560) Then
            If EditButton.Enabled Then
                Me.EditEmployee(sender, e)
            End If
        ElseIf CInt(keyCode) = Support.ResourceReader.ReadInt32(41564) Then
            If DeleteButton.Enabled Then
                Me.DeleteEmployee(sender, e)
            End If
        ElseIf CInt(keyCode) = Support.ResourceReader.ReadInt32(41568) Then
            ' e.Handled becomes True when the read value is nonzero; no other branch sets it.
            ' ResetControlStates runs without any button check.
            e.Handled = Support.ResourceReader.ReadInt32(41572) <> 0
            Me.ResetControlStates(sender, e)
        ElseIf CInt(keyCode) = Support.ResourceReader.ReadInt32(41576) Then
            If PrintButton.Enabled Then
                Me.PrintEmployeeGrid(sender, e)
            End If
        ElseIf CInt(keyCode) = Support.ResourceReader.ReadInt32(41580) Then
            ' This branch needs the export button to be both visible and enabled before it runs
            ' SelectFocusedEmployee; And evaluates both properties.
            If ExportButton.Visible And ExportButton.Enabled Then
                Me.SelectFocusedEmployee(sender, e)
            End If
        ElseIf CInt(keyCode) = Support.ResourceReader.ReadInt32(41584) Then
            If CloseButton.Enabled Then Me.Close()
        End If
    End Sub
End Class
