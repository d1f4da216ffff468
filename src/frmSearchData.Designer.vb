<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmSearchData
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.MetroToolbar2 = New DevComponents.DotNetBar.Metro.MetroToolbar()
        Me.itemRefresh = New DevComponents.DotNetBar.ButtonItem()
        Me.itemClose = New DevComponents.DotNetBar.ButtonItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblData = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.dgvData = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.lblRecordCount = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.dgvData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MetroToolbar2
        '
        Me.MetroToolbar2.Dock = System.Windows.Forms.DockStyle.Top
        Me.MetroToolbar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.itemRefresh, Me.itemClose})
        Me.MetroToolbar2.Name = "MetroToolbar2"
        Me.MetroToolbar2.Size = New System.Drawing.Size(584, 32)
        Me.MetroToolbar2.TabIndex = 0
        '
        'itemRefresh
        '
        Me.itemRefresh.Name = "itemRefresh"
        Me.itemRefresh.Text = "Refresh"
        '
        'itemClose
        '
        Me.itemClose.Name = "itemClose"
        Me.itemClose.Text = "Close"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtSearch)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.lblData)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(584, 56)
        Me.Panel1.TabIndex = 1
        '
        'lblData
        '
        Me.lblData.AutoSize = True
        Me.lblData.Location = New System.Drawing.Point(8, 6)
        Me.lblData.Name = "lblData"
        Me.lblData.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 1
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(120, 28)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(300, 20)
        Me.txtSearch.TabIndex = 2
        '
        'dgvData
        '
        Me.dgvData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvData.Name = "dgvData"
        Me.dgvData.TabIndex = 2
        '
        'lblRecordCount
        '
        Me.lblRecordCount.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRecordCount.Name = "lblRecordCount"
        Me.lblRecordCount.Size = New System.Drawing.Size(584, 20)
        Me.lblRecordCount.TabIndex = 3
        '
        'frmSearchData
        '
        Me.ClientSize = New System.Drawing.Size(584, 411)
        Me.Controls.Add(Me.dgvData)
        Me.Controls.Add(Me.lblRecordCount)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MetroToolbar2)
        Me.KeyPreview = True
        Me.Name = "frmSearchData"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dgvData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

        ' The other piece names the same controls once more; those names refer to the same instances.
        Me.MainPanel = Me.Panel1
        Me.DataLabel = Me.lblData
        Me.SearchBox = Me.txtSearch
        Me.SearchLabel = Me.Label1
        Me.DataGrid = Me.dgvData
        Me.RecordCountLabel = Me.lblRecordCount
        Me.Toolbar = Me.MetroToolbar2
        Me.RefreshItem = Me.itemRefresh
        Me.CloseItem = Me.itemClose
    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblData As System.Windows.Forms.Label
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dgvData As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents lblRecordCount As System.Windows.Forms.Label
    Friend WithEvents MetroToolbar2 As DevComponents.DotNetBar.Metro.MetroToolbar
    Friend WithEvents itemRefresh As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemClose As DevComponents.DotNetBar.ButtonItem
End Class
