<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCalendar
    Inherits DevExpress.XtraEditors.XtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCalendar))
        Me.DateGroupBox = New System.Windows.Forms.GroupBox()
        Me.EndDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.BeginDateLabel = New System.Windows.Forms.Label()
        Me.BeginDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.EndDateLabel = New System.Windows.Forms.Label()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.DateGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'DateGroupBox
        '
        Me.DateGroupBox.Controls.Add(Me.EndDatePicker)
        Me.DateGroupBox.Controls.Add(Me.BeginDateLabel)
        Me.DateGroupBox.Controls.Add(Me.BeginDatePicker)
        Me.DateGroupBox.Controls.Add(Me.EndDateLabel)
        Me.DateGroupBox.Location = New System.Drawing.Point(6, 6)
        Me.DateGroupBox.Name = "DateGroupBox"
        Me.DateGroupBox.Size = New System.Drawing.Size(211, 85)
        Me.DateGroupBox.TabIndex = 0
        Me.DateGroupBox.TabStop = False
        Me.DateGroupBox.Text = ""
        '
        'EndDatePicker
        '
        Me.EndDatePicker.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EndDatePicker.Location = New System.Drawing.Point(75, 42)
        Me.EndDatePicker.Name = "EndDatePicker"
        Me.EndDatePicker.Size = New System.Drawing.Size(122, 24)
        Me.EndDatePicker.TabIndex = 19
        '
        'BeginDateLabel
        '
        Me.BeginDateLabel.AutoSize = True
        Me.BeginDateLabel.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeginDateLabel.ForeColor = System.Drawing.Color.Black
        Me.BeginDateLabel.Location = New System.Drawing.Point(16, 47)
        Me.BeginDateLabel.Name = "BeginDateLabel"
        Me.BeginDateLabel.Size = New System.Drawing.Size(67, 17)
        Me.BeginDateLabel.TabIndex = 20
        Me.BeginDateLabel.Text = ""
        '
        'BeginDatePicker
        '
        Me.BeginDatePicker.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeginDatePicker.Location = New System.Drawing.Point(75, 14)
        Me.BeginDatePicker.Name = "BeginDatePicker"
        Me.BeginDatePicker.Size = New System.Drawing.Size(122, 24)
        Me.BeginDatePicker.TabIndex = 17
        '
        'EndDateLabel
        '
        Me.EndDateLabel.AutoSize = True
        Me.EndDateLabel.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EndDateLabel.ForeColor = System.Drawing.Color.Black
        Me.EndDateLabel.Location = New System.Drawing.Point(9, 19)
        Me.EndDateLabel.Name = "EndDateLabel"
        Me.EndDateLabel.Size = New System.Drawing.Size(74, 17)
        Me.EndDateLabel.TabIndex = 18
        Me.EndDateLabel.Text = ""
        '
        'CloseButton
        '
        Me.CloseButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CloseButton.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.CloseButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseButton.Image = CType(resources.GetObject("CloseButton.Image"), System.Drawing.Image)
        Me.CloseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CloseButton.Location = New System.Drawing.Point(116, 101)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(101, 34)
        Me.CloseButton.TabIndex = 39
        Me.CloseButton.Text = "&CLOSE"
        Me.CloseButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'OkButton
        '
        Me.OkButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OkButton.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.OkButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.OkButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OkButton.Image = CType(resources.GetObject("OkButton.Image"), System.Drawing.Image)
        Me.OkButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OkButton.Location = New System.Drawing.Point(13, 101)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(101, 34)
        Me.OkButton.TabIndex = 38
        Me.OkButton.Text = "&OK"
        Me.OkButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'frmCalendar
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(230, 143)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.DateGroupBox)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCalendar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CALENDAR"
        Me.DateGroupBox.ResumeLayout(False)
        Me.DateGroupBox.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DateGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents EndDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents BeginDateLabel As System.Windows.Forms.Label
    Friend WithEvents BeginDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents EndDateLabel As System.Windows.Forms.Label
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents OkButton As System.Windows.Forms.Button
End Class
