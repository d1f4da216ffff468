<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSampleForm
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
        Me.MainTabControl = New DevComponents.DotNetBar.SuperTabControl()
        Me.FirstTabPanel = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.FirstTabItem = New DevComponents.DotNetBar.SuperTabItem()
        Me.SecondTabPanel = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SecondTabItem = New DevComponents.DotNetBar.SuperTabItem()
        Me.FirstPanel = New System.Windows.Forms.Panel()
        Me.FirstLabel = New System.Windows.Forms.Label()
        Me.FirstLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.SecondPanel = New System.Windows.Forms.Panel()
        Me.SecondLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.SecondLabel = New System.Windows.Forms.Label()
        Me.ThirdPanel = New System.Windows.Forms.Panel()
        Me.SecondPictureBox = New System.Windows.Forms.PictureBox()
        Me.FourthPanel = New System.Windows.Forms.Panel()
        Me.FirstPictureBox = New System.Windows.Forms.PictureBox()
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabControl.SuspendLayout()
        Me.FirstTabPanel.SuspendLayout()
        Me.SecondTabPanel.SuspendLayout()
        Me.FirstPanel.SuspendLayout()
        Me.SecondPanel.SuspendLayout()
        Me.ThirdPanel.SuspendLayout()
        CType(Me.SecondPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FourthPanel.SuspendLayout()
        CType(Me.FirstPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainTabControl
        '
        Me.MainTabControl.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        '
        '
        '
        '
        '
        '
        Me.MainTabControl.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.MainTabControl.ControlBox.MenuBox.Name = ""
        Me.MainTabControl.ControlBox.Name = ""
        Me.MainTabControl.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.MainTabControl.ControlBox.MenuBox, Me.MainTabControl.ControlBox.CloseBox})
        Me.MainTabControl.Controls.Add(Me.SecondTabPanel)
        Me.MainTabControl.Controls.Add(Me.FirstTabPanel)
        Me.MainTabControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl.ForeColor = System.Drawing.Color.Black
        Me.MainTabControl.Location = New System.Drawing.Point(0, 0)
        Me.MainTabControl.Name = "SuperTabControl1"
        Me.MainTabControl.ReorderTabsEnabled = True
        Me.MainTabControl.SelectedTabFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular)
        Me.MainTabControl.SelectedTabIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(978, 629)
        Me.MainTabControl.TabFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MainTabControl.TabIndex = 0
        Me.MainTabControl.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.FirstTabItem, Me.SecondTabItem})
        Me.MainTabControl.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.OneNote2010
        Me.MainTabControl.Text = "SuperTabControl1"
        '
        'FirstTabPanel
        '
        Me.FirstTabPanel.Controls.Add(Me.FourthPanel)
        Me.FirstTabPanel.Controls.Add(Me.FirstPanel)
        Me.FirstTabPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FirstTabPanel.Location = New System.Drawing.Point(0, 29)
        Me.FirstTabPanel.Name = "SuperTabControlPanel1"
        Me.FirstTabPanel.Size = New System.Drawing.Size(978, 600)
        Me.FirstTabPanel.TabIndex = 1
        Me.FirstTabPanel.TabItem = Me.FirstTabItem
        '
        'FirstTabItem
        '
        Me.FirstTabItem.AttachedControl = Me.FirstTabPanel
        Me.FirstTabItem.GlobalItem = False
        Me.FirstTabItem.Name = "SuperTabItem1"
        Me.FirstTabItem.Text = "الإتصال بنا"
        '
        'SecondTabPanel
        '
        Me.SecondTabPanel.Controls.Add(Me.ThirdPanel)
        Me.SecondTabPanel.Controls.Add(Me.SecondPanel)
        Me.SecondTabPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SecondTabPanel.Location = New System.Drawing.Point(0, 29)
        Me.SecondTabPanel.Name = "SuperTabControlPanel2"
        Me.SecondTabPanel.Size = New System.Drawing.Size(978, 600)
        Me.SecondTabPanel.TabIndex = 2
        Me.SecondTabPanel.TabItem = Me.SecondTabItem
        '
        'SecondTabItem
        '
        Me.SecondTabItem.AttachedControl = Me.SecondTabPanel
        Me.SecondTabItem.GlobalItem = False
        Me.SecondTabItem.Name = "SuperTabItem2"
        Me.SecondTabItem.Text = "عن البرنامج"
        '
        'FirstPanel
        '
        Me.FirstPanel.Controls.Add(Me.FirstLinkLabel)
        Me.FirstPanel.Controls.Add(Me.FirstLabel)
        Me.FirstPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.FirstPanel.Location = New System.Drawing.Point(0, 0)
        Me.FirstPanel.Name = "Panel1"
        Me.FirstPanel.Size = New System.Drawing.Size(978, 65)
        Me.FirstPanel.TabIndex = 0
        '
        'FirstLabel
        '
        Me.FirstLabel.AutoSize = True
        Me.FirstLabel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstLabel.Location = New System.Drawing.Point(400, 10)
        Me.FirstLabel.Name = "Label1"
        Me.FirstLabel.Size = New System.Drawing.Size(20, 45)
        Me.FirstLabel.TabIndex = 0
        Me.FirstLabel.Text = ""
        '
        'FirstLinkLabel
        '
        Me.FirstLinkLabel.AutoSize = True
        Me.FirstLinkLabel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstLinkLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.FirstLinkLabel.Location = New System.Drawing.Point(400, 10)
        Me.FirstLinkLabel.Name = "LinkLabel1"
        Me.FirstLinkLabel.Size = New System.Drawing.Size(178, 45)
        Me.FirstLinkLabel.TabIndex = 1
        Me.FirstLinkLabel.TabStop = True
        Me.FirstLinkLabel.Text = "الموقع الرسمي"
        '
        'SecondPanel
        '
        Me.SecondPanel.Controls.Add(Me.SecondLinkLabel)
        Me.SecondPanel.Controls.Add(Me.SecondLabel)
        Me.SecondPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.SecondPanel.Location = New System.Drawing.Point(0, 0)
        Me.SecondPanel.Name = "Panel2"
        Me.SecondPanel.Size = New System.Drawing.Size(978, 65)
        Me.SecondPanel.TabIndex = 1
        '
        'SecondLinkLabel
        '
        Me.SecondLinkLabel.AutoSize = True
        Me.SecondLinkLabel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondLinkLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SecondLinkLabel.Location = New System.Drawing.Point(400, 10)
        Me.SecondLinkLabel.Name = "LinkLabel2"
        Me.SecondLinkLabel.Size = New System.Drawing.Size(178, 45)
        Me.SecondLinkLabel.TabIndex = 1
        Me.SecondLinkLabel.TabStop = True
        Me.SecondLinkLabel.Text = "الموقع الرسمي"
        '
        'SecondLabel
        '
        Me.SecondLabel.AutoSize = True
        Me.SecondLabel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondLabel.Location = New System.Drawing.Point(578, 10)
        Me.SecondLabel.Name = "Label2"
        Me.SecondLabel.Size = New System.Drawing.Size(400, 45)
        Me.SecondLabel.TabIndex = 0
        Me.SecondLabel.Text = ""
        '
        'ThirdPanel
        '
        Me.ThirdPanel.Controls.Add(Me.SecondPictureBox)
        Me.ThirdPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.ThirdPanel.Location = New System.Drawing.Point(0, 0)
        Me.ThirdPanel.Name = "Panel3"
        Me.ThirdPanel.Size = New System.Drawing.Size(978, 65)
        Me.ThirdPanel.TabIndex = 2
        '
        'SecondPictureBox
        '
        Me.SecondPictureBox.Dock = System.Windows.Forms.DockStyle.Left
        Me.SecondPictureBox.Location = New System.Drawing.Point(0, 0)
        Me.SecondPictureBox.Name = "PictureBox2"
        Me.SecondPictureBox.Size = New System.Drawing.Size(30, 65)
        Me.SecondPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.SecondPictureBox.TabIndex = 0
        Me.SecondPictureBox.TabStop = False
        '
        'FourthPanel
        '
        Me.FourthPanel.Controls.Add(Me.FirstPictureBox)
        Me.FourthPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FourthPanel.Location = New System.Drawing.Point(0, 65)
        Me.FourthPanel.Name = "Panel4"
        Me.FourthPanel.Size = New System.Drawing.Size(978, 535)
        Me.FourthPanel.TabIndex = 3
        '
        'FirstPictureBox
        '
        Me.FirstPictureBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FirstPictureBox.Location = New System.Drawing.Point(0, 0)
        Me.FirstPictureBox.Name = "PictureBox1"
        Me.FirstPictureBox.Size = New System.Drawing.Size(978, 535)
        Me.FirstPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.FirstPictureBox.TabIndex = 0
        Me.FirstPictureBox.TabStop = False
        '
        'frmSampleForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(978, 629)
        Me.Controls.Add(Me.MainTabControl)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSampleForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "حـــول "
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabControl.ResumeLayout(False)
        Me.FirstTabPanel.ResumeLayout(False)
        Me.SecondTabPanel.ResumeLayout(False)
        Me.FirstPanel.ResumeLayout(False)
        Me.FirstPanel.PerformLayout()
        Me.SecondPanel.ResumeLayout(False)
        Me.SecondPanel.PerformLayout()
        Me.ThirdPanel.ResumeLayout(False)
        CType(Me.SecondPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FourthPanel.ResumeLayout(False)
        CType(Me.FirstPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainTabControl As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents FirstTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents FirstTabItem As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SecondTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SecondTabItem As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents FirstPanel As System.Windows.Forms.Panel
    Friend WithEvents FirstLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents FirstLabel As System.Windows.Forms.Label
    Friend WithEvents SecondPanel As System.Windows.Forms.Panel
    Friend WithEvents SecondLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents SecondLabel As System.Windows.Forms.Label
    Friend WithEvents FourthPanel As System.Windows.Forms.Panel
    Friend WithEvents FirstPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents ThirdPanel As System.Windows.Forms.Panel
    Friend WithEvents SecondPictureBox As System.Windows.Forms.PictureBox
End Class
