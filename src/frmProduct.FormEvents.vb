' Handles the product form's keyboard shortcuts, its load-time setup and its close-time clean-up.
' Function keys are routed to per-field key handlers elsewhere in the class, each only while its
' text box is editable. Loading sets default checkbox states from application settings and fills
' the category and van-sales combos, but skips that setup when IsFormDock is set. Closing passes
' the form to ObjectDisposer and then to FormRefresher.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Partial Public Class frmProduct
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents ProductPicture As System.Windows.Forms.PictureBox
    Friend WithEvents ShowPictureCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents InfoLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents FirstMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SecondMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ThirdMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CopyButton As System.Windows.Forms.Button

    ''' <summary>
    ''' The form's sender and KeyEventArgs are forwarded unchanged, so each field handler gets the
    ''' same key event; a read-only field ignores its shortcut.
    ''' </summary>
    Private Sub OnProductKeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                If Not txtItemCode.ReadOnly Then
                    txtItemCodeKeyDown(sender, e)
                End If
            Case Keys.F3
                If Not txtBarCode.ReadOnly Then
                    txtBarCodeKeyDown(sender, e)
                End If
            Case Keys.F5
                If Not txtProductName.ReadOnly Then
                    txtProductNameKeyDown(sender, e)
                End If
            Case Keys.F6
                If Not txtSecondName.ReadOnly Then
                    txtSecondNameKeydown(sender, e)
                End If
            Case Keys.F9
                If Not txtItemAlias.ReadOnly Then
                    txtItemAliasKeydown(sender, e)
                End If
            ' Delete calls the delete handler only while CopyButton has focus, so pressing Delete
            ' inside a text box does not reach it.
            Case Keys.Delete
                If CopyButton.Focused Then
                    btnDeleteClick(sender, e)
                End If
            ' F10 reloads the item image with no read-only check.
            Case Keys.F10
                Call PopulateItemImage()

        End Select
    End Sub

    Private Sub OnProductFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblProductCode.Font = New Font("Gandhi", 19, FontStyle.Bold, GraphicsUnit.Pixel, 0)
        ' Each setting maps to its checkbox as "Y" for checked and any other value for unchecked.
        If Not IsFormDock Then
            SetControlLocation(Me)
            UserRights(lblProductCode.Tag)
            ChkShortage.Checked = IIf(My.Settings.ShortageAlert = "Y", True, False)
            ChkLooseQty.Checked = IIf(My.Settings.LooseQty = "Y", True, False)
            ChkSerialNo.Checked = IIf(My.Settings.SerialNo = "Y", True, False)
            lblProductImage.Text = ""
            ShowPictureCheckBox.Checked = IIf(My.Settings.ShowPicture = "Y", True, False)
            ChkNonSaleable.Checked = IIf(My.Settings.NonSaleable = "Y", True, False)
            ChkQtyAddition.Checked = IIf(My.Settings.QtyAddition = "Y", True, False)
            chkExpenseItem.Checked = IIf(My.Settings.ExpenseItem = "Y", True, False)
            FillCombo(cmbCategory, CategoryType.Product)
            FillCombo(cmbvansales, CategoryType.vansalers)
            ProductPicture.Enabled = False
        End If
        ' Labels are coloured whether or not the form is docked.
        ColorAllLabels(Me)
    End Sub
    Private Sub OnProductFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Global.Support.ObjectDisposer.Invoke(Me)
        Global.Support.FormRefresher.Invoke(Me)
    End Sub
End Class
