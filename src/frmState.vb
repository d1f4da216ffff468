''' <summary>
''' The list of states (provinces) that the supplier window's state box offers; the supplier
''' window opens it as a dialog and reloads its box when it closes.
''' </summary>
Public Class frmState
    Inherits Form

    Public Sub New()
        Me.Name = "frmState"
        Me.Text = "State"
        Me.StartPosition = FormStartPosition.CenterParent
    End Sub
End Class
