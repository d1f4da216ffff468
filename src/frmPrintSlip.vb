' A report preview window: a viewer filling the form shows a report document below a top strip of
' three auto-sized buttons. Pressing Escape closes the window, and closing it disposes the form
' straight away.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintSlip
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when disposing is true, and the Finally makes sure the base
        ' form is disposed even if that release throws.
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
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrintSlip))
        Me.Viewer = New DataDynamics.ActiveReports.Viewer.Viewer()
        Me.ButtonPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.PrintButton = New System.Windows.Forms.Button()
        Me.ReceiptButton = New System.Windows.Forms.Button()
        Me.ReceiptCopyButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Viewer
        '
        Me.Viewer.BackColor = System.Drawing.SystemColors.Control
        Me.Viewer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Viewer.Document = New DataDynamics.ActiveReports.Document.Document("Document")
        Me.Viewer.Location = New System.Drawing.Point(0, 0)
        Me.Viewer.Name = "Viewer1"
        Me.Viewer.ReportViewer.CurrentPage = 0
        Me.Viewer.ReportViewer.DisplayUnits = DataDynamics.ActiveReports.Viewer.DisplayUnits.Metric
        Me.Viewer.ReportViewer.MultiplePageCols = 3
        Me.Viewer.ReportViewer.MultiplePageRows = 2
        Me.Viewer.ReportViewer.ViewType = DataDynamics.ActiveReports.Viewer.ViewType.Normal
        Me.Viewer.Size = New System.Drawing.Size(792, 574)
        Me.Viewer.TabIndex = 0
        Me.Viewer.TableOfContents.Visible = False
        Me.Viewer.TableOfContents.Text = "Table Of Contents"
        Me.Viewer.TableOfContents.Width = 200
        Me.Viewer.TabTitleLength = 35
        Me.Viewer.Toolbar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'ButtonPanel
        '
        Me.ButtonPanel.AutoSize = True
        Me.ButtonPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.ButtonPanel.Controls.Add(Me.PrintButton)
        Me.ButtonPanel.Controls.Add(Me.ReceiptButton)
        Me.ButtonPanel.Controls.Add(Me.ReceiptCopyButton)
        Me.ButtonPanel.Name = "ButtonPanel"
        '
        'PrintButton
        '
        Me.PrintButton.AutoSize = True
        Me.PrintButton.Name = "PrintButton"
        Me.PrintButton.Text = "PrintButton"
        '
        'ReceiptButton
        '
        Me.ReceiptButton.AutoSize = True
        Me.ReceiptButton.Name = "ReceiptButton"
        Me.ReceiptButton.Text = "ReceiptButton"
        '
        'ReceiptCopyButton
        '
        Me.ReceiptCopyButton.AutoSize = True
        Me.ReceiptCopyButton.Name = "ReceiptCopyButton"
        Me.ReceiptCopyButton.Text = "ReceiptCopyButton"
        '
        'frmPrintSlip
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 574)
        Me.Controls.Add(Me.Viewer)
        Me.Controls.Add(Me.ButtonPanel)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrintSlip"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Slip Print"
        Me.ResumeLayout(False)

    End Sub
    ''' <summary>
    ''' The viewer is added before ButtonPanel, so the panel docks to the top edge first and the
    ''' viewer fills the rest.
    ''' </summary>
    Friend WithEvents Viewer As DataDynamics.ActiveReports.Viewer.Viewer
    Friend WithEvents ButtonPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents PrintButton As System.Windows.Forms.Button
    Friend WithEvents ReceiptButton As System.Windows.Forms.Button
    Friend WithEvents ReceiptCopyButton As System.Windows.Forms.Button

    Private Overloads Sub OnFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The form is disposed as soon as it closes, and finalization is suppressed afterwards.
        Me.Dispose()
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' KeyPreview is set, so Escape reaches this handler even while the viewer has focus.
    ''' </summary>
    Private Overloads Sub OnKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub
End Class
