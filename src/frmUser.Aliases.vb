''' <summary>
''' The names under which the user window's pieces reach its grid, buttons and boxes, each returning the control that the designer declares.
''' </summary>
Partial Public Class frmUser

    ''' <summary>
    ''' btnCancel and tsBtnCancel both return itemAbort, so enabling either one changes the same
    ''' button, and a click on it runs OnAbortClick, which handles itemAbort.Click.
    ''' </summary>
    Friend ReadOnly Property btnCancel As DevComponents.DotNetBar.ButtonItem
        Get
            Return itemAbort
        End Get
    End Property

    Friend ReadOnly Property btnClose As DevComponents.DotNetBar.ButtonItem
        Get
            Return btnExit
        End Get
    End Property

    ''' <summary>
    ''' btnDelete and tsBtnDelete both return btnRemove. SetControlsEnabled and OnEditClick each set
    ''' its Enabled state, so whichever runs last decides it.
    ''' </summary>
    Friend ReadOnly Property btnDelete As DevComponents.DotNetBar.ButtonItem
        Get
            Return btnRemove
        End Get
    End Property

    Friend ReadOnly Property btnPrint1 As DevComponents.DotNetBar.ButtonItem
        Get
            Return btnPrint
        End Get
    End Property

    ''' <summary>
    ''' SaveUserRecord turns this box's state into a byte through GetCheckedByte.
    ''' </summary>
    Friend ReadOnly Property chkActive As System.Windows.Forms.CheckBox
        Get
            Return chkEnable
        End Get
    End Property

    Friend ReadOnly Property chkXAdmin As System.Windows.Forms.CheckBox
        Get
            Return chkAdmin
        End Get
    End Property

    ''' <summary>
    ''' dgCurrent, dgList, dgv1, dgvXUser and grdUsers all return grdPrivilege. The grid that
    ''' ConfigureGrid builds, LoadUserList fills and LoadSelectedUser reads is therefore one
    ''' control, and handlers on grdPrivilege fire for all of them.
    ''' </summary>
    Friend ReadOnly Property dgCurrent As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return grdPrivilege
        End Get
    End Property

    Friend ReadOnly Property dgList As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return grdPrivilege
        End Get
    End Property

    Friend ReadOnly Property dgv1 As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return grdPrivilege
        End Get
    End Property

    Friend ReadOnly Property dgvXUser As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return grdPrivilege
        End Get
    End Property

    Friend ReadOnly Property grdUsers As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return grdPrivilege
        End Get
    End Property

    ''' <summary>
    ''' OnEditClick shows this label only outside view mode, the opposite of lblSelect.
    ''' </summary>
    Friend ReadOnly Property lblEdit As System.Windows.Forms.Label
        Get
            Return lblEditUserA
        End Get
    End Property

    ''' <summary>
    ''' LoadUserList writes the grid's row count into this label after each load.
    ''' </summary>
    Friend ReadOnly Property lblXCount As System.Windows.Forms.Label
        Get
            Return lblRecordCount
        End Get
    End Property

    Friend ReadOnly Property pnDtl As System.Windows.Forms.GroupBox
        Get
            Return gpNewUser
        End Get
    End Property

    Friend ReadOnly Property tsBtnCancel As DevComponents.DotNetBar.ButtonItem
        Get
            Return itemAbort
        End Get
    End Property

    Friend ReadOnly Property tsBtnDelete As DevComponents.DotNetBar.ButtonItem
        Get
            Return btnRemove
        End Get
    End Property

    Friend ReadOnly Property tsBtnNew As DevComponents.DotNetBar.ButtonItem
        Get
            Return btnNew
        End Get
    End Property

    Friend ReadOnly Property tsBtnSave As DevComponents.DotNetBar.ButtonItem
        Get
            Return btnSave
        End Get
    End Property

    ''' <summary>
    ''' txtFilter and txtXSearch both return txtSearch, so the text OnKeyPressValidate rewrites
    ''' through txtFilter is the text LoadUserList puts into its filter through txtXSearch.
    ''' </summary>
    Friend ReadOnly Property txtFilter As System.Windows.Forms.TextBox
        Get
            Return txtSearch
        End Get
    End Property

    ''' <summary>
    ''' txtFullName and txtXFullName both return txtCompleteName. LoadSelectedUser stores the loaded
    ''' name in its Tag, and SaveUserClick compares against that Tag before the duplicate check.
    ''' </summary>
    Friend ReadOnly Property txtFullName As System.Windows.Forms.TextBox
        Get
            Return txtCompleteName
        End Get
    End Property

    ''' <summary>
    ''' txtLoginName and txtXUserName both return txtUserName, so the Tag set through txtXUserName
    ''' in LoadSelectedUser is the one SaveUserClick reads through txtLoginName.
    ''' </summary>
    Friend ReadOnly Property txtLoginName As System.Windows.Forms.TextBox
        Get
            Return txtUserName
        End Get
    End Property

    Friend ReadOnly Property txtXFullName As System.Windows.Forms.TextBox
        Get
            Return txtCompleteName
        End Get
    End Property

    Friend ReadOnly Property txtXPassword As System.Windows.Forms.TextBox
        Get
            Return txtPassword
        End Get
    End Property

    Friend ReadOnly Property txtXSearch As System.Windows.Forms.TextBox
        Get
            Return txtSearch
        End Get
    End Property

    Friend ReadOnly Property txtXUserName As System.Windows.Forms.TextBox
        Get
            Return txtUserName
        End Get
    End Property
End Class
