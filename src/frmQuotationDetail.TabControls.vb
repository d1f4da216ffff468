' Declares the quotation detail form's controls as Friend WithEvents fields, so methods of this
' partial class can handle their events with Handles clauses: a DotNetBar tab control with general
' and detail tabs, action buttons, and labels and text boxes for one entry's figures and notes.
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Win
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Partial Public Class frmQuotationDetail
    Inherits System.Windows.Forms.Form

    Friend WithEvents MainTabControl As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents MainTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents GeneralTab As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents DetailTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents DetailTab As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents ConfirmButton As System.Windows.Forms.Button
    ''' <summary>
    ''' Shadows is needed because Form already has a CancelButton property; inside this class the
    ''' name now means this Button, so the form's Escape-key cancel button must be reached through
    ''' MyBase.CancelButton.
    ''' </summary>
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents DeleteButton As System.Windows.Forms.Button
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents DetailsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' The quantity, price, discount and total fields are plain TextBox controls, so any code
    ''' reading them must parse and check the text itself.
    ''' </summary>
    Friend WithEvents QuantityBox2 As System.Windows.Forms.TextBox
    Friend WithEvents UnitLabel2 As System.Windows.Forms.Label
    Friend WithEvents PriceBox As System.Windows.Forms.TextBox
    Friend WithEvents QuantityLabel2 As System.Windows.Forms.Label
    Friend WithEvents PriceLabel As System.Windows.Forms.Label
    Friend WithEvents TotalLabel As System.Windows.Forms.Label
    Friend WithEvents DiscountLabel As System.Windows.Forms.Label
    Friend WithEvents DiscountBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TotalBox2 As System.Windows.Forms.TextBox
    Friend WithEvents DescriptionBox As System.Windows.Forms.TextBox
    Friend WithEvents NoteBox As System.Windows.Forms.TextBox
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents CodeBox As System.Windows.Forms.TextBox

End Class
