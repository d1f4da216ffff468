<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProcessBackup
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BarCopyProgress = New System.Windows.Forms.ProgressBar()
        Me.BackingUpLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'barCopyProgress
        '
        Me.BarCopyProgress.Location = New System.Drawing.Point(16, 64)
        Me.BarCopyProgress.Name = "barCopyProgress"
        Me.BarCopyProgress.Size = New System.Drawing.Size(264, 24)
        Me.BarCopyProgress.TabIndex = 2
        '
        'lblBackingUp
        '
        Me.BackingUpLabel.Location = New System.Drawing.Point(16, 16)
        Me.BackingUpLabel.Name = "lblBackingUp"
        Me.BackingUpLabel.Size = New System.Drawing.Size(264, 32)
        Me.BackingUpLabel.TabIndex = 3
        Me.BackingUpLabel.Text = "Backing up your company file(s)..."
        '
        'frmProcessBackup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 105)
        Me.ControlBox = False
        Me.Controls.Add(Me.BarCopyProgress)
        Me.Controls.Add(Me.BackingUpLabel)
        Me.Font = New System.Drawing.Font("Bookman Old Style", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmProcessBackup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Backup Process"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarCopyProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents BackingUpLabel As System.Windows.Forms.Label
End Class
