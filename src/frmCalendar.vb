Imports Support

Public Class frmCalendar

    Private Sub frmCalendar_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
        BLL.ClearForm(Me)
    End Sub
    ''' <summary>
    ''' Receives keys before the focused control because KeyPreview is set on the form.
    ''' </summary>
    Private Sub frmCalendar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F11
                OkButton_Click(sender, e)
            ' F12 closes without running CloseButton_Click, so IsInitialized keeps the False set in
            ' Load.
            Case Keys.F12
                Me.Close()
        End Select
    End Sub

    Private Sub frmCalendar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DatabaseModule.IsInitialized = False
        ' Round-tripping through the short date string drops the time of day, giving today at
        ' midnight.
        BeginDatePicker.Value = Convert.ToDateTime(Now.ToShortDateString())
        EndDatePicker.Value = Convert.ToDateTime(Now.ToShortDateString())

    End Sub

    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        DatabaseModule.StartTime = BeginDatePicker.Value.Date
        DatabaseModule.EndTime = EndDatePicker.Value.Date
        DatabaseModule.IsInitialized = True
        ' The result ends ShowDialog as a close does; Mono gives the caller's windows back their
        ' clicks only then, not when a shown dialog is just disposed or hidden.
        Me.DialogResult = DialogResult.OK : Me.Dispose()
    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        DatabaseModule.IsInitialized = False
        Me.Close()
    End Sub


End Class
