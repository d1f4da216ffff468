' Declares the company setup form's nine check boxes, seven combo boxes and eleven labels as
' Friend WithEvents fields of the partial frmCompanySetup class, so any code in the same assembly
' can reach them and handle their events.
Imports DevExpress.Data.Async.Helpers
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.Math
Imports BelriRia.clsUserRights
Imports BelriRia.InventoryDataSet
Imports DevExpress.Utils.Extensions
Partial Public Class frmCompanySetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents attaches a method with a Handles clause naming one of these fields to whatever
    ''' control the field currently holds; assigning a new control moves those handlers to it, and
    ''' assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents SetupCheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents SetupCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents SetupCheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents SetupCheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents SetupComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents SetupLabel1 As System.Windows.Forms.Label
    Friend WithEvents SetupCheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents SetupComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents SetupLabel2 As System.Windows.Forms.Label
    Friend WithEvents SetupLabel3 As System.Windows.Forms.Label
    Friend WithEvents SetupComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents SetupLabel4 As System.Windows.Forms.Label
    Friend WithEvents SetupComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents SetupLabel5 As System.Windows.Forms.Label
    Friend WithEvents SetupComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents SetupLabel6 As System.Windows.Forms.Label
    Friend WithEvents SetupLabel7 As System.Windows.Forms.Label
    Friend WithEvents SetupLabel8 As System.Windows.Forms.Label
    Friend WithEvents SetupLabel9 As System.Windows.Forms.Label
    Friend WithEvents SetupComboBox6 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Each field stays Nothing until a control is assigned; reading a member such as Checked
    ''' before then raises a NullReferenceException.
    ''' </summary>
    Friend WithEvents SetupCheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents SetupCheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents SetupLabel10 As System.Windows.Forms.Label
    Friend WithEvents SetupCheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents SetupCheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents SetupComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents SetupLabel11 As System.Windows.Forms.Label

End Class
