<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCompactDB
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
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.CompactButton = New System.Windows.Forms.Button()
        Me.SourceGroupBox = New System.Windows.Forms.GroupBox()
        Me.BrowseSourceButton = New System.Windows.Forms.Button()
        Me.SourceFileTextBox = New System.Windows.Forms.TextBox()
        Me.SourceLabel = New System.Windows.Forms.Label()
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.lblSubTitle = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.BottomPanel = New System.Windows.Forms.Panel()
        Me.SourceGroupBox.SuspendLayout()
        Me.pnlTop.SuspendLayout()
        Me.BottomPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'CloseButton
        '
        Me.CloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CloseButton.BackColor = System.Drawing.SystemColors.Control
        Me.CloseButton.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.CloseButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CloseButton.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CloseButton.Location = New System.Drawing.Point(354, 216)
        Me.CloseButton.Name = "btnClose"
        Me.CloseButton.Size = New System.Drawing.Size(75, 23)
        Me.CloseButton.TabIndex = 49
        Me.CloseButton.Text = "Close"
        Me.CloseButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'CompactButton
        '
        Me.CompactButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CompactButton.BackColor = System.Drawing.SystemColors.Control
        Me.CompactButton.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.CompactButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CompactButton.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CompactButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CompactButton.Location = New System.Drawing.Point(273, 216)
        Me.CompactButton.Name = "btnCompact"
        Me.CompactButton.Size = New System.Drawing.Size(75, 23)
        Me.CompactButton.TabIndex = 48
        Me.CompactButton.Text = "Compact"
        Me.CompactButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CompactButton.UseVisualStyleBackColor = True
        '
        'SourceGroupBox
        '
        Me.SourceGroupBox.Controls.Add(Me.BrowseSourceButton)
        Me.SourceGroupBox.Controls.Add(Me.SourceFileTextBox)
        Me.SourceGroupBox.Controls.Add(Me.SourceLabel)
        Me.SourceGroupBox.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SourceGroupBox.Location = New System.Drawing.Point(17, 5)
        Me.SourceGroupBox.Name = "GroupBox1"
        Me.SourceGroupBox.Size = New System.Drawing.Size(412, 96)
        Me.SourceGroupBox.TabIndex = 46
        Me.SourceGroupBox.TabStop = False
        Me.SourceGroupBox.Text = "Source Database FileName"
        '
        'BrowseSourceButton
        '
        Me.BrowseSourceButton.BackColor = System.Drawing.SystemColors.Control
        Me.BrowseSourceButton.Location = New System.Drawing.Point(298, 48)
        Me.BrowseSourceButton.Name = "btnBrowseSource"
        Me.BrowseSourceButton.Size = New System.Drawing.Size(96, 23)
        Me.BrowseSourceButton.TabIndex = 40
        Me.BrowseSourceButton.TabStop = False
        Me.BrowseSourceButton.UseVisualStyleBackColor = True
        '
        'SourceFileTextBox
        '
        Me.SourceFileTextBox.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SourceFileTextBox.Location = New System.Drawing.Point(26, 48)
        Me.SourceFileTextBox.Name = "txtFileSource"
        Me.SourceFileTextBox.ReadOnly = True
        Me.SourceFileTextBox.Size = New System.Drawing.Size(264, 22)
        Me.SourceFileTextBox.TabIndex = 39
        Me.SourceFileTextBox.TabStop = False
        '
        'SourceLabel
        '
        Me.SourceLabel.AutoSize = True
        Me.SourceLabel.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SourceLabel.Location = New System.Drawing.Point(24, 30)
        Me.SourceLabel.Name = "Label1"
        Me.SourceLabel.Size = New System.Drawing.Size(122, 17)
        Me.SourceLabel.TabIndex = 38
        Me.SourceLabel.Text = "Source Database Name"
        '
        'pnlTop
        '
        Me.pnlTop.BackColor = System.Drawing.SystemColors.ControlDark
        Me.pnlTop.Controls.Add(Me.lblSubTitle)
        Me.pnlTop.Controls.Add(Me.lblTitle)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(442, 104)
        Me.pnlTop.TabIndex = 47
        '
        'lblSubTitle
        '
        Me.lblSubTitle.Location = New System.Drawing.Point(24, 59)
        Me.lblSubTitle.Name = "lblSubTitle"
        Me.lblSubTitle.Size = New System.Drawing.Size(416, 16)
        Me.lblSubTitle.TabIndex = 28
        Me.lblSubTitle.Text = "Compact a Target Access Database and create a new smaller database from a old lar" & _
            "ger one."
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Verdana", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(11, 8)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(420, 32)
        Me.lblTitle.TabIndex = 27
        Me.lblTitle.Text = "Compact Target Access Database"
        '
        'BottomPanel
        '
        Me.BottomPanel.Controls.Add(Me.SourceGroupBox)
        Me.BottomPanel.Location = New System.Drawing.Point(0, 104)
        Me.BottomPanel.Name = "Panel2"
        Me.BottomPanel.Size = New System.Drawing.Size(442, 106)
        Me.BottomPanel.TabIndex = 0
        '
        'frmCompactDB
        '
        Me.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(442, 251)
        Me.Controls.Add(Me.BottomPanel)
        Me.Controls.Add(Me.pnlTop)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.CompactButton)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCompactDB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Access DataBase Compact"
        Me.SourceGroupBox.ResumeLayout(False)
        Me.SourceGroupBox.PerformLayout()
        Me.pnlTop.ResumeLayout(False)
        Me.BottomPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents CompactButton As System.Windows.Forms.Button
    Friend WithEvents SourceGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents BrowseSourceButton As System.Windows.Forms.Button
    Friend WithEvents SourceFileTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SourceLabel As System.Windows.Forms.Label
    Private WithEvents pnlTop As System.Windows.Forms.Panel
    Private WithEvents lblSubTitle As System.Windows.Forms.Label
    Private WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents BottomPanel As System.Windows.Forms.Panel
End Class
