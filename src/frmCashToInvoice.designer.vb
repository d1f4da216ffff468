<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCashToInvoice
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents MetroToolbar1 As DevComponents.DotNetBar.Metro.MetroToolbar
    Friend WithEvents itemSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemAbort As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemAdd As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemEdit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemDelete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemListAll As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemDisplay As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemShowAll As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemGroupDateCash As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemExportXLS As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemPrint As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnReportSaleDate As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnReportPaidStatus As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemClose As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents lblRecordCount As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents dgvData As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents itemTransfer As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearchDate As System.Windows.Forms.Button
    Friend WithEvents dtpDateEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpDateBegin As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
End Class
