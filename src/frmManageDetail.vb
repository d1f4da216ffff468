' Declares a detail-management form that keeps its controls as event-bound fields, plus a database
' object, a selected index and an editing flag. Construction builds the controls through
' InitializeComponent, and Dispose releases the component container before the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmManageDetail
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only when disposing is True, meaning an explicit Dispose
            ' call, and only if a container was actually created.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form still disposes even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents RecordCountLabel2 As System.Windows.Forms.Label
    Friend WithEvents DataLabel As System.Windows.Forms.Label
    Friend WithEvents SearchTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents DataGrid As System.Windows.Forms.DataGridView
    Friend WithEvents NameTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents RefreshButton2 As System.Windows.Forms.Button
    Friend WithEvents Toolbar As DevComponents.DotNetBar.Metro.MetroToolbar
    Friend WithEvents SaveItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents AbortItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents AddItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents EditItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents DeleteItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CloseItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label

#Region "Variables"
    ''' <summary>
    ''' A new clsDataBase is created for each form instance during field initialization, before the
    ''' constructor body runs.
    ''' </summary>
    Dim _dataBase As New clsDataBase
    Dim _selectedIndex As Integer
    Dim _isEditing As Boolean
#End Region

#Region "Constructor"
    Public Sub New()
        InitializeComponent()
    End Sub
#End Region
End Class
