''' <summary>
''' Shows a timed progress bar that fills in steps, switches its status text near the end, then
''' closes and disposes itself.
''' </summary>
Public Class frmProgressUpdate
    Private Sub UpdateTimer_Tick(sender As Object, e As EventArgs) Handles UpdateTimer.Tick
        ' Each tick adds 10, so from 0 the value reaches 90 after nine ticks, and the label
        ' changes from then on.
        ProgressBar.Value = ProgressBar.Value + 10
        If ProgressBar.Value = 90 Then
            StatusLabel.Text = "Updating Data ..."
        ElseIf ProgressBar.Value = 100 Then
            StatusLabel.Text = "Updating Data ..."
        ElseIf ProgressBar.Value = 110 Then
            StatusLabel.Text = "Updating Data ..."
        ElseIf ProgressBar.Value = 120 Then
            StatusLabel.Text = "Updating Data ..."
        ElseIf ProgressBar.Value = 130 Then
            StatusLabel.Text = "Updating Data ..."
        ElseIf ProgressBar.Value = 140 Then
            ' At 140, the Maximum set in Load, the timer stops before closing, so no later tick
            ' pushes the value past Maximum.
            Me.UpdateTimer.Enabled = False
            Me.Close()
        End If

    End Sub

    Private Sub frmProgressUpdate_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
        GC.SuppressFinalize(Me)
    End Sub

    Private Sub frmProgressUpdate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' With 200 ms ticks of 10, filling to 140 from 0 takes 14 ticks, about 2.8 seconds.
        Me.ProgressBar.Maximum = 140
        Me.UpdateTimer.Interval = 200
        Me.UpdateTimer.Enabled = True
    End Sub
End Class
