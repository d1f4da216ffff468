<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLocateDB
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
        Me.MdbLocationGroup = New System.Windows.Forms.GroupBox()
        Me.BrowseButton = New System.Windows.Forms.Button()
        Me.MdbLocationBox = New System.Windows.Forms.TextBox()
        Me.MdbLocationLabel = New System.Windows.Forms.Label()
        Me.PagesGroup = New System.Windows.Forms.GroupBox()
        Me.LayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.LogoBox = New System.Windows.Forms.PictureBox()
        Me.ButtonPanel = New System.Windows.Forms.Panel()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.CountLabel = New System.Windows.Forms.Label()
        Me.PathLabel = New System.Windows.Forms.Label()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.MdbLocationGroup.SuspendLayout()
        Me.PagesGroup.SuspendLayout()
        Me.LayoutPanel.SuspendLayout()
        CType(Me.LogoBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ButtonPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'MdbLocationGroup
        '
        Me.MdbLocationGroup.Controls.Add(Me.BrowseButton)
        Me.MdbLocationGroup.Controls.Add(Me.MdbLocationBox)
        Me.MdbLocationGroup.Controls.Add(Me.MdbLocationLabel)
        Me.MdbLocationGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MdbLocationGroup.Location = New System.Drawing.Point(8, 4)
        Me.MdbLocationGroup.Name = "GroupBox1"
        Me.MdbLocationGroup.Size = New System.Drawing.Size(440, 108)
        Me.MdbLocationGroup.TabIndex = 2
        Me.MdbLocationGroup.TabStop = False
        Me.MdbLocationGroup.Text = "Database Location"
        '
        'BrowseButton
        '
        Me.BrowseButton.BackColor = System.Drawing.Color.Transparent
        Me.BrowseButton.Location = New System.Drawing.Point(353, 21)
        Me.BrowseButton.Name = "btnBrowse"
        Me.BrowseButton.Size = New System.Drawing.Size(75, 26)
        Me.BrowseButton.TabIndex = 0
        Me.BrowseButton.TabStop = False
        Me.BrowseButton.UseVisualStyleBackColor = False
        '
        'MdbLocationBox
        '
        Me.MdbLocationBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MdbLocationBox.Location = New System.Drawing.Point(18, 58)
        Me.MdbLocationBox.Name = "txtMDBLocation"
        Me.MdbLocationBox.ReadOnly = True
        Me.MdbLocationBox.Size = New System.Drawing.Size(410, 20)
        Me.MdbLocationBox.TabIndex = 1
        Me.MdbLocationBox.TabStop = False
        '
        'MdbLocationLabel
        '
        Me.MdbLocationLabel.AutoSize = True
        Me.MdbLocationLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MdbLocationLabel.Location = New System.Drawing.Point(15, 26)
        Me.MdbLocationLabel.Name = "Label1"
        Me.MdbLocationLabel.Size = New System.Drawing.Size(85, 13)
        Me.MdbLocationLabel.TabIndex = 0
        Me.MdbLocationLabel.Text = "Data source Path"
        '
        'PagesGroup
        '
        Me.PagesGroup.Controls.Add(Me.LayoutPanel)
        Me.PagesGroup.Location = New System.Drawing.Point(8, 114)
        Me.PagesGroup.Name = "GroupBox2"
        Me.PagesGroup.Size = New System.Drawing.Size(440, 230)
        Me.PagesGroup.TabIndex = 3
        Me.PagesGroup.TabStop = False
        '
        'LayoutPanel
        '
        Me.LayoutPanel.ColumnCount = 2
        Me.LayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 57.5!))
        Me.LayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.LayoutPanel.Controls.Add(Me.LogoBox, 0, 0)
        Me.LayoutPanel.Controls.Add(Me.ButtonPanel, 1, 0)
        Me.LayoutPanel.Location = New System.Drawing.Point(15, 19)
        Me.LayoutPanel.Name = "TableLayoutPanel1"
        Me.LayoutPanel.RowCount = 1
        Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.LayoutPanel.Size = New System.Drawing.Size(404, 175)
        Me.LayoutPanel.TabIndex = 3
        '
        'LogoBox
        '
        Me.LogoBox.Location = New System.Drawing.Point(3, 3)
        Me.LogoBox.Name = "PictureBox1"
        Me.LogoBox.Size = New System.Drawing.Size(50, 50)
        Me.LogoBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.LogoBox.TabIndex = 0
        Me.LogoBox.TabStop = False
        '
        'ButtonPanel
        '
        Me.ButtonPanel.Controls.Add(Me.TitleLabel)
        Me.ButtonPanel.Controls.Add(Me.CountLabel)
        Me.ButtonPanel.Controls.Add(Me.PathLabel)
        Me.ButtonPanel.Location = New System.Drawing.Point(60, 3)
        Me.ButtonPanel.Name = "Panel1"
        Me.ButtonPanel.Size = New System.Drawing.Size(341, 163)
        Me.ButtonPanel.TabIndex = 1
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Location = New System.Drawing.Point(15, 97)
        Me.TitleLabel.Name = "Label4"
        Me.TitleLabel.Size = New System.Drawing.Size(33, 13)
        Me.TitleLabel.TabIndex = 2
        Me.TitleLabel.Text = "Label4"
        '
        'CountLabel
        '
        Me.CountLabel.AutoSize = True
        Me.CountLabel.Location = New System.Drawing.Point(15, 58)
        Me.CountLabel.Name = "Label3"
        Me.CountLabel.Size = New System.Drawing.Size(33, 13)
        Me.CountLabel.TabIndex = 1
        Me.CountLabel.Text = "Label3"
        '
        'PathLabel
        '
        Me.PathLabel.AutoSize = True
        Me.PathLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PathLabel.Location = New System.Drawing.Point(15, 21)
        Me.PathLabel.Name = "Label2"
        Me.PathLabel.Size = New System.Drawing.Size(33, 13)
        Me.PathLabel.TabIndex = 0
        Me.PathLabel.Text = "Label2"
        '
        'CloseButton
        '
        Me.CloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CloseButton.BackColor = System.Drawing.Color.Transparent
        Me.CloseButton.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.CloseButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CloseButton.Location = New System.Drawing.Point(302, 349)
        Me.CloseButton.Name = "btnClose"
        Me.CloseButton.Size = New System.Drawing.Size(71, 34)
        Me.CloseButton.TabIndex = 1
        Me.CloseButton.Text = "&Close"
        Me.CloseButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'SaveButton
        '
        Me.SaveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SaveButton.BackColor = System.Drawing.Color.Transparent
        Me.SaveButton.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.SaveButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SaveButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SaveButton.Location = New System.Drawing.Point(218, 349)
        Me.SaveButton.Name = "btnSave"
        Me.SaveButton.Size = New System.Drawing.Size(71, 34)
        Me.SaveButton.TabIndex = 0
        Me.SaveButton.Text = "&Save"
        Me.SaveButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SaveButton.UseVisualStyleBackColor = False
        '
        'frmLocateDB
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(454, 398)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.MdbLocationGroup)
        Me.Controls.Add(Me.PagesGroup)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLocateDB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Data source configuration"
        Me.MdbLocationGroup.ResumeLayout(False)
        Me.MdbLocationGroup.PerformLayout()
        Me.PagesGroup.ResumeLayout(False)
        Me.LayoutPanel.ResumeLayout(False)
        CType(Me.LogoBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ButtonPanel.ResumeLayout(False)
        Me.ButtonPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MdbLocationGroup As System.Windows.Forms.GroupBox
    Friend WithEvents MdbLocationBox As System.Windows.Forms.TextBox
    Friend WithEvents MdbLocationLabel As System.Windows.Forms.Label
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents PagesGroup As System.Windows.Forms.GroupBox
    Friend WithEvents LayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LogoBox As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonPanel As System.Windows.Forms.Panel
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents CountLabel As System.Windows.Forms.Label
    Friend WithEvents PathLabel As System.Windows.Forms.Label
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents SaveButton As System.Windows.Forms.Button
End Class
