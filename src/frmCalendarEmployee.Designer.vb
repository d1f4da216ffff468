<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCalendarEmployee
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCalendarEmployee))
        Me.FilterGroup = New System.Windows.Forms.GroupBox()
        Me.DateEndPicker = New System.Windows.Forms.DateTimePicker()
        Me.EndLabel = New System.Windows.Forms.Label()
        Me.DateBeginPicker = New System.Windows.Forms.DateTimePicker()
        Me.BeginLabel = New System.Windows.Forms.Label()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.EmployeeCombo = New System.Windows.Forms.ComboBox()
        Me.EmployeeLabel = New System.Windows.Forms.Label()
        Me.FilterGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.DateEndPicker)
        Me.FilterGroup.Controls.Add(Me.EndLabel)
        Me.FilterGroup.Controls.Add(Me.DateBeginPicker)
        Me.FilterGroup.Controls.Add(Me.BeginLabel)
        Me.FilterGroup.Location = New System.Drawing.Point(12, 45)
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterGroup.Size = New System.Drawing.Size(333, 80)
        Me.FilterGroup.TabIndex = 2
        Me.FilterGroup.TabStop = False
        Me.FilterGroup.Text = "Period"
        '
        'DateEndPicker
        '
        Me.DateEndPicker.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateEndPicker.Location = New System.Drawing.Point(73, 47)
        Me.DateEndPicker.Name = "DateEndPicker"
        Me.DateEndPicker.Size = New System.Drawing.Size(240, 21)
        Me.DateEndPicker.TabIndex = 3
        '
        'EndLabel
        '
        Me.EndLabel.AutoSize = True
        Me.EndLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EndLabel.ForeColor = System.Drawing.Color.Black
        Me.EndLabel.Location = New System.Drawing.Point(10, 51)
        Me.EndLabel.Name = "EndLabel"
        Me.EndLabel.Size = New System.Drawing.Size(23, 13)
        Me.EndLabel.TabIndex = 2
        Me.EndLabel.Text = "To:"
        '
        'DateBeginPicker
        '
        Me.DateBeginPicker.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateBeginPicker.Location = New System.Drawing.Point(73, 20)
        Me.DateBeginPicker.Name = "DateBeginPicker"
        Me.DateBeginPicker.Size = New System.Drawing.Size(240, 21)
        Me.DateBeginPicker.TabIndex = 1
        '
        'BeginLabel
        '
        Me.BeginLabel.AutoSize = True
        Me.BeginLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeginLabel.ForeColor = System.Drawing.Color.Black
        Me.BeginLabel.Location = New System.Drawing.Point(10, 24)
        Me.BeginLabel.Name = "BeginLabel"
        Me.BeginLabel.Size = New System.Drawing.Size(35, 13)
        Me.BeginLabel.TabIndex = 0
        Me.BeginLabel.Text = "From:"
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.Color.White
        Me.CloseButton.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CloseButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseButton.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.CloseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CloseButton.Location = New System.Drawing.Point(260, 135)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(85, 30)
        Me.CloseButton.TabIndex = 4
        Me.CloseButton.Text = "Close"
        Me.CloseButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'OkButton
        '
        Me.OkButton.BackColor = System.Drawing.Color.White
        Me.OkButton.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.OkButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OkButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OkButton.Image = CType(resources.GetObject("btnOK.Image"), System.Drawing.Image)
        Me.OkButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OkButton.Location = New System.Drawing.Point(164, 135)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(85, 30)
        Me.OkButton.TabIndex = 3
        Me.OkButton.Text = "OK"
        Me.OkButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OkButton.UseVisualStyleBackColor = False
        '
        'EmployeeCombo
        '
        Me.EmployeeCombo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EmployeeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EmployeeCombo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmployeeCombo.FormattingEnabled = True
        Me.EmployeeCombo.Location = New System.Drawing.Point(85, 15)
        Me.EmployeeCombo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.EmployeeCombo.Name = "EmployeeCombo"
        Me.EmployeeCombo.Size = New System.Drawing.Size(260, 21)
        Me.EmployeeCombo.TabIndex = 1
        '
        'EmployeeLabel
        '
        Me.EmployeeLabel.AutoSize = True
        Me.EmployeeLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmployeeLabel.ForeColor = System.Drawing.Color.Black
        Me.EmployeeLabel.Location = New System.Drawing.Point(12, 18)
        Me.EmployeeLabel.Name = "EmployeeLabel"
        Me.EmployeeLabel.Size = New System.Drawing.Size(57, 13)
        Me.EmployeeLabel.TabIndex = 0
        Me.EmployeeLabel.Text = "Employee:"
        '
        'frmCalendarEmployee
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(360, 180)
        Me.Controls.Add(Me.EmployeeLabel)
        Me.Controls.Add(Me.EmployeeCombo)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.FilterGroup)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCalendarEmployee"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Employee calendar"
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FilterGroup As System.Windows.Forms.GroupBox
    Friend WithEvents DateEndPicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents EndLabel As System.Windows.Forms.Label
    Friend WithEvents DateBeginPicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents BeginLabel As System.Windows.Forms.Label
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents EmployeeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents EmployeeLabel As System.Windows.Forms.Label
End Class
