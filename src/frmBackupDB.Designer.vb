<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBackupDB
    Inherits DevExpress.XtraEditors.XtraForm

    'Form is overriding dispose to clean up the component list.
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
        Me.CloseButton = New System.Windows.Forms.Button
        Me.BackupButton = New System.Windows.Forms.Button
        Me.SourceGroupBox = New System.Windows.Forms.GroupBox
        Me.SizeLabel = New System.Windows.Forms.Label
        Me.BrowseDestButton = New System.Windows.Forms.Button
        Me.DestFileTextBox = New System.Windows.Forms.TextBox
        Me.DestLabel = New System.Windows.Forms.Label
        Me.BrowseSourceButton = New System.Windows.Forms.Button
        Me.SourceFileTextBox = New System.Windows.Forms.TextBox
        Me.SourceLabel = New System.Windows.Forms.Label
        Me.pnlTop = New System.Windows.Forms.Panel
        Me.lblSubTitle = New System.Windows.Forms.Label
        Me.lblTitle = New System.Windows.Forms.Label
        Me.ContentPanel = New System.Windows.Forms.Panel
        Me.FooterPanel = New System.Windows.Forms.Panel
        Me.DestGroupBox = New System.Windows.Forms.GroupBox
        Me.ButtonLayout = New System.Windows.Forms.TableLayoutPanel
        Me.LogoBox = New System.Windows.Forms.PictureBox
        Me.SidePanel = New System.Windows.Forms.Panel
        Me.ProgressLabel = New System.Windows.Forms.Label
        Me.NoteLabel = New System.Windows.Forms.Label
        Me.PathLabel = New System.Windows.Forms.Label
        Me.DirectoryLabel = New System.Windows.Forms.Label
        Me.SourceGroupBox.SuspendLayout()
        Me.pnlTop.SuspendLayout()
        Me.ContentPanel.SuspendLayout()
        Me.FooterPanel.SuspendLayout()
        Me.DestGroupBox.SuspendLayout()
        Me.ButtonLayout.SuspendLayout()
        CType(Me.LogoBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SidePanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'CloseButton
        '
        Me.CloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CloseButton.BackColor = System.Drawing.Color.Transparent
        Me.CloseButton.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CloseButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CloseButton.Font = New System.Drawing.Font("Arabic Transparent", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.CloseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CloseButton.Location = New System.Drawing.Point(189, 264)
        Me.CloseButton.Name = "btnClose"
        Me.CloseButton.Size = New System.Drawing.Size(98, 26)
        Me.CloseButton.TabIndex = 4
        Me.CloseButton.Text = "&إغلاق"
        Me.CloseButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'BackupButton
        '
        Me.BackupButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BackupButton.BackColor = System.Drawing.Color.Transparent
        Me.BackupButton.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.BackupButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BackupButton.Font = New System.Drawing.Font("Arabic Transparent", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BackupButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BackupButton.Location = New System.Drawing.Point(29, 264)
        Me.BackupButton.Name = "btnBackup"
        Me.BackupButton.Size = New System.Drawing.Size(108, 26)
        Me.BackupButton.TabIndex = 3
        Me.BackupButton.Text = "&نسخ احتياطى"
        Me.BackupButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BackupButton.UseVisualStyleBackColor = False
        '
        'SourceGroupBox
        '
        Me.SourceGroupBox.Controls.Add(Me.SizeLabel)
        Me.SourceGroupBox.Controls.Add(Me.BrowseDestButton)
        Me.SourceGroupBox.Controls.Add(Me.DestFileTextBox)
        Me.SourceGroupBox.Controls.Add(Me.DestLabel)
        Me.SourceGroupBox.Controls.Add(Me.BrowseSourceButton)
        Me.SourceGroupBox.Controls.Add(Me.SourceFileTextBox)
        Me.SourceGroupBox.Controls.Add(Me.SourceLabel)
        Me.SourceGroupBox.Font = New System.Drawing.Font("Arabic Transparent", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.SourceGroupBox.Location = New System.Drawing.Point(0, 70)
        Me.SourceGroupBox.Name = "GroupBox1"
        Me.SourceGroupBox.Size = New System.Drawing.Size(305, 188)
        Me.SourceGroupBox.TabIndex = 0
        Me.SourceGroupBox.TabStop = False
        Me.SourceGroupBox.Text = "النسخ الاحتياطى لقاعدة البيانات"
        '
        'SizeLabel
        '
        Me.SizeLabel.AutoSize = True
        Me.SizeLabel.Font = New System.Drawing.Font("Arabic Transparent", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.SizeLabel.ForeColor = System.Drawing.Color.Red
        Me.SizeLabel.Location = New System.Drawing.Point(248, 20)
        Me.SizeLabel.Name = "Label6"
        Me.SizeLabel.Size = New System.Drawing.Size(17, 21)
        Me.SizeLabel.TabIndex = 0
        Me.SizeLabel.Text = "*"
        '
        'BrowseDestButton
        '
        Me.BrowseDestButton.BackColor = System.Drawing.Color.Transparent
        Me.BrowseDestButton.Location = New System.Drawing.Point(29, 111)
        Me.BrowseDestButton.Name = "btnBrowseDest"
        Me.BrowseDestButton.Size = New System.Drawing.Size(37, 24)
        Me.BrowseDestButton.TabIndex = 3
        Me.BrowseDestButton.TabStop = False
        Me.BrowseDestButton.UseVisualStyleBackColor = False
        '
        'DestFileTextBox
        '
        Me.DestFileTextBox.Font = New System.Drawing.Font("Arabic Transparent", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.DestFileTextBox.Location = New System.Drawing.Point(69, 111)
        Me.DestFileTextBox.Name = "txtFileDest"
        Me.DestFileTextBox.ReadOnly = True
        Me.DestFileTextBox.Size = New System.Drawing.Size(196, 25)
        Me.DestFileTextBox.TabIndex = 2
        Me.DestFileTextBox.TabStop = False
        '
        'DestLabel
        '
        Me.DestLabel.AutoSize = True
        Me.DestLabel.Font = New System.Drawing.Font("Arabic Transparent", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.DestLabel.Location = New System.Drawing.Point(216, 90)
        Me.DestLabel.Name = "Label5"
        Me.DestLabel.Size = New System.Drawing.Size(49, 21)
        Me.DestLabel.TabIndex = 4
        Me.DestLabel.Text = "الهدف"
        '
        'BrowseSourceButton
        '
        Me.BrowseSourceButton.BackColor = System.Drawing.Color.Transparent
        Me.BrowseSourceButton.Location = New System.Drawing.Point(29, 41)
        Me.BrowseSourceButton.Name = "btnBrowseSource"
        Me.BrowseSourceButton.Size = New System.Drawing.Size(37, 24)
        Me.BrowseSourceButton.TabIndex = 1
        Me.BrowseSourceButton.TabStop = False
        Me.BrowseSourceButton.UseVisualStyleBackColor = False
        '
        'SourceFileTextBox
        '
        Me.SourceFileTextBox.Font = New System.Drawing.Font("Arabic Transparent", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.SourceFileTextBox.Location = New System.Drawing.Point(69, 41)
        Me.SourceFileTextBox.Name = "txtFileSource"
        Me.SourceFileTextBox.ReadOnly = True
        Me.SourceFileTextBox.Size = New System.Drawing.Size(196, 25)
        Me.SourceFileTextBox.TabIndex = 0
        Me.SourceFileTextBox.TabStop = False
        '
        'SourceLabel
        '
        Me.SourceLabel.AutoSize = True
        Me.SourceLabel.Font = New System.Drawing.Font("Arabic Transparent", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.SourceLabel.Location = New System.Drawing.Point(208, 20)
        Me.SourceLabel.Name = "Label1"
        Me.SourceLabel.Size = New System.Drawing.Size(57, 21)
        Me.SourceLabel.TabIndex = 3
        Me.SourceLabel.Text = "المصدر"
        '
        'pnlTop
        '
        Me.pnlTop.BackColor = System.Drawing.Color.Transparent
        Me.pnlTop.Controls.Add(Me.lblSubTitle)
        Me.pnlTop.Controls.Add(Me.lblTitle)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(305, 70)
        Me.pnlTop.TabIndex = 6
        '
        'lblSubTitle
        '
        Me.lblSubTitle.Location = New System.Drawing.Point(8, 0)
        Me.lblSubTitle.Name = "lblSubTitle"
        Me.lblSubTitle.Size = New System.Drawing.Size(287, 38)
        Me.lblSubTitle.TabIndex = 5
        Me.lblSubTitle.Text = "نسخ احتياطى / إستعادة"
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Arabic Transparent", 19.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(-1, 34)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(284, 26)
        Me.lblTitle.TabIndex = 5
        Me.lblTitle.Text = "وصل حساب عميل مصنع"
        '
        'ContentPanel
        '
        Me.ContentPanel.Controls.Add(Me.SourceGroupBox)
        Me.ContentPanel.Location = New System.Drawing.Point(0, 0)
        Me.ContentPanel.Name = "Panel2"
        Me.ContentPanel.Size = New System.Drawing.Size(305, 258)
        Me.ContentPanel.TabIndex = 3
        '
        'FooterPanel
        '
        Me.FooterPanel.Controls.Add(Me.DestGroupBox)
        Me.FooterPanel.Location = New System.Drawing.Point(0, 0)
        Me.FooterPanel.Name = "Panel3"
        Me.FooterPanel.Size = New System.Drawing.Size(305, 228)
        Me.FooterPanel.TabIndex = 1
        '
        'DestGroupBox
        '
        Me.DestGroupBox.Controls.Add(Me.ButtonLayout)
        Me.DestGroupBox.Location = New System.Drawing.Point(0, 0)
        Me.DestGroupBox.Name = "GroupBox2"
        Me.DestGroupBox.Size = New System.Drawing.Size(1141, 66)
        Me.DestGroupBox.TabIndex = 7
        Me.DestGroupBox.TabStop = False
        '
        'ButtonLayout
        '
        Me.ButtonLayout.ColumnCount = 5
        Me.ButtonLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.ButtonLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.ButtonLayout.Controls.Add(Me.LogoBox, 1, 0)
        Me.ButtonLayout.Controls.Add(Me.SidePanel, 2, 0)
        Me.ButtonLayout.Location = New System.Drawing.Point(0, 0)
        Me.ButtonLayout.Name = "TableLayoutPanel1"
        Me.ButtonLayout.RowCount = 3
        Me.ButtonLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.ButtonLayout.Size = New System.Drawing.Size(1141, 66)
        Me.ButtonLayout.TabIndex = 1
        '
        'LogoBox
        '
        Me.LogoBox.Location = New System.Drawing.Point(443, 3)
        Me.LogoBox.Name = "PictureBox1"
        Me.LogoBox.Size = New System.Drawing.Size(54, 56)
        Me.LogoBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.LogoBox.TabIndex = 3
        Me.LogoBox.TabStop = False
        '
        'SidePanel
        '
        Me.SidePanel.Controls.Add(Me.ProgressLabel)
        Me.SidePanel.Controls.Add(Me.NoteLabel)
        Me.SidePanel.Controls.Add(Me.PathLabel)
        Me.SidePanel.Controls.Add(Me.DirectoryLabel)
        Me.SidePanel.Location = New System.Drawing.Point(503, 3)
        Me.SidePanel.Name = "Panel1"
        Me.SidePanel.Size = New System.Drawing.Size(374, 60)
        Me.SidePanel.TabIndex = 5
        '
        'ProgressLabel
        '
        Me.ProgressLabel.AutoSize = True
        Me.ProgressLabel.Font = New System.Drawing.Font("Arabic Transparent", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ProgressLabel.Location = New System.Drawing.Point(883, 3)
        Me.ProgressLabel.Name = "Label7"
        Me.ProgressLabel.Size = New System.Drawing.Size(255, 60)
        Me.ProgressLabel.TabIndex = 4
        Me.ProgressLabel.Text = "قم بالنسخ الاحتياطى بصفة مستمرة لقاعدة البيانات حتى لا تفقد(ى) بياناتك و يمكنك ا" & _
            "ستعادة نسخة أخرى من قاعدة البيانات"
        '
        'NoteLabel
        '
        Me.NoteLabel.AutoSize = True
        Me.NoteLabel.Font = New System.Drawing.Font("Arabic Transparent", 25.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.NoteLabel.Location = New System.Drawing.Point(673, 3)
        Me.NoteLabel.Name = "Label4"
        Me.NoteLabel.Size = New System.Drawing.Size(204, 60)
        Me.NoteLabel.TabIndex = 2
        Me.NoteLabel.Text = "النسخ الاحتياطى"
        '
        'PathLabel
        '
        Me.PathLabel.AutoSize = True
        Me.PathLabel.Font = New System.Drawing.Font("Arabic Transparent", 25.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.PathLabel.Location = New System.Drawing.Point(3, 0)
        Me.PathLabel.Name = "Label3"
        Me.PathLabel.Size = New System.Drawing.Size(1135, 1)
        Me.PathLabel.TabIndex = 1
        Me.PathLabel.Text = "................................................................................." & _
            "......................................"
        '
        'DirectoryLabel
        '
        Me.DirectoryLabel.AutoSize = True
        Me.DirectoryLabel.Font = New System.Drawing.Font("Arabic Transparent", 25.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.DirectoryLabel.Location = New System.Drawing.Point(3, 33)
        Me.DirectoryLabel.Name = "Label2"
        Me.DirectoryLabel.Size = New System.Drawing.Size(1135, 1)
        Me.DirectoryLabel.TabIndex = 1
        Me.DirectoryLabel.Text = "................................................................................." & _
            "......................................"
        '
        'frmBackupDB
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(305, 296)
        Me.Controls.Add(Me.pnlTop)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.BackupButton)
        Me.Controls.Add(Me.ContentPanel)
        Me.Controls.Add(Me.FooterPanel)
        Me.Font = New System.Drawing.Font("Arabic Transparent", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBackupDB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " "
        Me.SourceGroupBox.ResumeLayout(False)
        Me.SourceGroupBox.PerformLayout()
        Me.pnlTop.ResumeLayout(False)
        Me.ContentPanel.ResumeLayout(False)
        Me.FooterPanel.ResumeLayout(False)
        Me.DestGroupBox.ResumeLayout(False)
        Me.ButtonLayout.ResumeLayout(False)
        CType(Me.LogoBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SidePanel.ResumeLayout(False)
        Me.SidePanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents BackupButton As System.Windows.Forms.Button
    Friend WithEvents SourceGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents BrowseSourceButton As System.Windows.Forms.Button
    Friend WithEvents SourceFileTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SourceLabel As System.Windows.Forms.Label
    Friend WithEvents BrowseDestButton As System.Windows.Forms.Button
    Friend WithEvents DestFileTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DestLabel As System.Windows.Forms.Label
    Friend WithEvents SizeLabel As System.Windows.Forms.Label
    Private WithEvents pnlTop As System.Windows.Forms.Panel
    Private WithEvents lblSubTitle As System.Windows.Forms.Label
    Private WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents FooterPanel As System.Windows.Forms.Panel
    Friend WithEvents DestGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LogoBox As System.Windows.Forms.PictureBox
    Friend WithEvents SidePanel As System.Windows.Forms.Panel
    Friend WithEvents ProgressLabel As System.Windows.Forms.Label
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents PathLabel As System.Windows.Forms.Label
    Friend WithEvents DirectoryLabel As System.Windows.Forms.Label
End Class
