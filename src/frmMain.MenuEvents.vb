' Ribbon menu handlers for the main MDI window. Each item opens a child window through its
' My.Forms default instance: if a window of that type is already open it is focused and re-docked,
' otherwise it becomes an MDI child of this form, fills it and is shown. Logout asks for
' confirmation, disposes every other open form, shows the login dialog modally, then reloads
' settings and rebuilds the bill form before restoring the start window. Every window-opening
' handler except logout first clears AppFlags.InputRef.
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.Skins
Imports Support

Partial Public Class frmMain
    Inherits XtraForm

#Region "Events"

    Private Sub OnLogoutClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemLogUser.Click
        Dim bResponse As Byte
        Dim oActiveForm As frmStartControl

        ' DialogResult values fit in a Byte (OK is 1, Cancel is 2), so the narrowed result still
        ' compares equal to DialogResult.OK.
        bResponse = CByte(XtraMessageBox.Show("Sichern...", "BelriRia", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1))
        If bResponse = DialogResult.OK Then

            ' The query is lazy over OpenForms. ToList takes a snapshot before any form is
            ' disposed, because a disposed form leaves OpenForms and enumerating a changing
            ' collection would throw.
            Dim oExceptFrm = From fr As Form In My.Application.OpenForms.Cast(Of Form)().Except(New Form() {Me})
            Call oExceptFrm.ToList.ForEach(AddressOf DisposeForm)

            ' ShowDialog blocks until the login window closes, so settings and the bill form are
            ' only reloaded after a user has logged in again.
            My.Forms.frmLogin.ShowDialog()

            Call DatabaseModule.LoadSettings()
            Call Me.InitializeBillForm()

            ' After the disposal above, a start window is normally no longer open, so the Else
            ' branch usually runs. My.Forms then hands out a fresh instance in place of the
            ' disposed one.
            If Application.OpenForms.OfType(Of frmStartControl).Any = True Then
                oActiveForm = My.Forms.frmStartControl
                oActiveForm.Focus()
                oActiveForm.Dock = DockStyle.Fill
                oActiveForm = Nothing
            Else
                Dim fStartControl As frmStartControl = My.Forms.frmStartControl
                fStartControl.MdiParent = Me
                fStartControl.Dock = DockStyle.Fill
                fStartControl.Show()
                fStartControl = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Used as the ForEach delegate during logout.
    ''' </summary>
    Private Sub DisposeForm(ByVal frm As Form)
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' A tool window that closes hands the ribbon back to its first tab, where the windows are
    ''' opened.
    ''' </summary>
    Friend Sub SwitchMainCommandTopMenu(ByVal closedForm As Form)
        ' The closedForm argument is not read. The tab switch is the same whichever window closed.
        Me.RibbonControl1.SelectedRibbonTabItem = Me.RibbonTabItem1
    End Sub

    ''' <summary>
    ''' An MDI child window that is already open comes to the front.
    ''' </summary>
    Friend Sub sub_ClosePop_UP_Form_Ref(ByVal frm As Form)
        frm.Activate()
    End Sub
    '
    Private Sub OnUserMenuClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemUserData.Click, itemUser.Click

        ' The flag is cleared before the window is focused or created, so the window reads it as
        ' False in both branches.
        AppFlags.InputRef = False

        ' The check goes through OpenForms by type, because reading My.Forms.frmUser would create
        ' a hidden instance when none exists.
        If Application.OpenForms.OfType(Of frmUser).Any = True Then
            Dim oActiveForm As frmUser = My.Forms.frmUser
            oActiveForm.Focus()
            oActiveForm.Dock = DockStyle.Fill
            oActiveForm = Nothing
        Else
            ' MdiParent is set before Show so that the window opens inside this form rather than
            ' as a separate top-level window.
            Dim fUsers As frmUser = My.Forms.frmUser
            fUsers.MdiParent = Me
            fUsers.Dock = DockStyle.Fill
            fUsers.Show()
            fUsers = Nothing
        End If
    End Sub


    Private Sub OnProductMenuClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemProduct.Click

        AppFlags.InputRef = False

        If Application.OpenForms.OfType(Of frmProduct).Any = True Then
            Dim oActiveForm As frmProduct = My.Forms.frmProduct
            oActiveForm.Focus()
            oActiveForm.Dock = DockStyle.Fill
            oActiveForm = Nothing
        Else
            Dim fArticle As frmProduct = My.Forms.frmProduct
            fArticle.MdiParent = Me
            fArticle.Dock = DockStyle.Fill
            fArticle.Show()
            fArticle = Nothing
        End If
    End Sub

    Private Sub OnHelpMenuClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemHelp.Click
        ' The relative name resolves against the current working directory, and the file opens in
        ' the viewer the system associates with it.
        Process.Start("Help.chm")
    End Sub

    Private Sub OnCustomerMenuClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemCustomer.Click
        AppFlags.InputRef = False

        If Application.OpenForms.OfType(Of frmCustomer).Any = True Then
            Dim oActiveForm As frmCustomer = My.Forms.frmCustomer
            oActiveForm.Focus()
            oActiveForm.Dock = DockStyle.Fill
            oActiveForm = Nothing
        Else
            Dim fCustomer As frmCustomer = My.Forms.frmCustomer
            fCustomer.MdiParent = Me
            fCustomer.Dock = DockStyle.Fill
            fCustomer.Show()
            fCustomer = Nothing
        End If

    End Sub


    Private Sub OnSupplierMenuClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemSupplier.Click

        AppFlags.InputRef = False

        If Application.OpenForms.OfType(Of frmSupplier).Any = True Then
            Dim oActiveForm As frmSupplier = My.Forms.frmSupplier
            oActiveForm.Focus()
            oActiveForm.Dock = DockStyle.Fill
            oActiveForm = Nothing
        Else
            Dim fSupplier As frmSupplier = My.Forms.frmSupplier
            fSupplier.MdiParent = Me
            fSupplier.Dock = DockStyle.Fill
            fSupplier.Show()
            fSupplier = Nothing
        End If
    End Sub

    Private Sub OnEmployeeMenuClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemEmployee.Click

        AppFlags.InputRef = False

        If Application.OpenForms.OfType(Of frmEmployee).Any = True Then
            Dim oActiveForm As frmEmployee = My.Forms.frmEmployee
            oActiveForm.Focus()
            oActiveForm.Dock = DockStyle.Fill
            oActiveForm = Nothing
        Else
            Dim fEmployee As frmEmployee = My.Forms.frmEmployee
            fEmployee.MdiParent = Me
            fEmployee.Dock = DockStyle.Fill
            fEmployee.Show()
            fEmployee = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Both the user-data and user menu items share the pattern above. Here, an open detail window
    ''' takes priority over the invoice list.
    ''' </summary>
    Private Sub OnInvoiceMenuClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemInvoice.Click

        AppFlags.InputRef = False

        If Application.OpenForms.OfType(Of frmInvoiceDetail).Any = True Then
            Dim oActiveForm As frmInvoiceDetail = My.Forms.frmInvoiceDetail
            oActiveForm.Focus()
            oActiveForm.Dock = DockStyle.Fill
            oActiveForm = Nothing
        Else
            ' The invoice list is checked only when no detail window is open.
            If Application.OpenForms.OfType(Of frmInvoiceMain).Any = True Then
                Dim oActiveForm As frmInvoiceMain = My.Forms.frmInvoiceMain
                oActiveForm.Focus()
                oActiveForm.Dock = DockStyle.Fill
                oActiveForm = Nothing
            Else
                ' A new invoice list is created only when neither invoice window is open.
                Dim fInvoiceMain As frmInvoiceMain = My.Forms.frmInvoiceMain
                fInvoiceMain.MdiParent = Me
                fInvoiceMain.Dock = DockStyle.Fill
                fInvoiceMain.Show()
                fInvoiceMain = Nothing

            End If
        End If
    End Sub


#End Region
End Class
