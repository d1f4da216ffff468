Imports Support

''' <summary>
''' The names under which the employee window's pieces reach its grid, view, buttons and boxes, each
''' returning the control that the designer declares, and its procedures.
''' </summary>
Partial Public Class frmEmployee

    ''' <summary>
    ''' btnAction1 and btnAction2 return WinForms Buttons, while btnAction3 to btnAction7 return
    ''' DotNetBar ButtonItems. SetControlsEnabled passes all seven to the same EnabledStateSetter.
    ''' </summary>
    Friend ReadOnly Property btnAction1 As System.Windows.Forms.Button
        Get
            Return btnSave
        End Get
    End Property

    Friend ReadOnly Property btnAction2 As System.Windows.Forms.Button
        Get
            Return btnCancel
        End Get
    End Property

    ''' <summary>
    ''' btnAction3 to btnAction7 return btnAdd, btnEdit, btnDelete, btnPrint and btnClose, in that
    ''' order. SetControlsEnabled sets the enabled state of each by comparing its flag with a stored
    ''' value.
    ''' </summary>
    Friend ReadOnly Property btnAction3 As DevComponents.DotNetBar.ButtonItem
        Get
            Return btnAdd
        End Get
    End Property

    Friend ReadOnly Property btnAction4 As DevComponents.DotNetBar.ButtonItem
        Get
            Return btnEdit
        End Get
    End Property

    Friend ReadOnly Property btnAction5 As DevComponents.DotNetBar.ButtonItem
        Get
            Return btnDelete
        End Get
    End Property

    Friend ReadOnly Property btnAction6 As DevComponents.DotNetBar.ButtonItem
        Get
            Return btnPrint
        End Get
    End Property

    Friend ReadOnly Property btnAction7 As DevComponents.DotNetBar.ButtonItem
        Get
            Return btnClose
        End Get
    End Property

    ''' <summary>
    ''' cboDesignation and cboList2 both return cbEmployeeRole, so the list that AddEmployee loads
    ''' into cboList2 is also the one seen under this name.
    ''' </summary>
    Friend ReadOnly Property cboDesignation As System.Windows.Forms.ComboBox
        Get
            Return cbEmployeeRole
        End Get
    End Property

    ''' <summary>
    ''' cboList1 returns cboDepartment, so the first ComboBoxLoader call in AddEmployee fills
    ''' cboDepartment.
    ''' </summary>
    Friend ReadOnly Property cboList1 As System.Windows.Forms.ComboBox
        Get
            Return cboDepartment
        End Get
    End Property

    Friend ReadOnly Property cboList2 As System.Windows.Forms.ComboBox
        Get
            Return cbEmployeeRole
        End Get
    End Property

    ''' <summary>
    ''' ctlField5 to ctlField7 return txtMobile, txtSalary and txtEmployeeEmail. When
    ''' SetControlsEnabled clears the entry fields, it resets ctlField5 but not ctlField6 or
    ''' ctlField7.
    ''' </summary>
    Friend ReadOnly Property ctlField5 As System.Windows.Forms.TextBox
        Get
            Return txtMobile
        End Get
    End Property

    Friend ReadOnly Property ctlField6 As System.Windows.Forms.TextBox
        Get
            Return txtSalary
        End Get
    End Property

    Friend ReadOnly Property ctlField7 As System.Windows.Forms.TextBox
        Get
            Return txtEmployeeEmail
        End Get
    End Property

    ''' <summary>
    ''' Four view names (EmployeeView, grdEmployeeView, gvEmployee and gvEmployees) return
    ''' viewEmployee, and four grid names (gcEmployee, grdEmployee, grdEmployees and gridEmployees)
    ''' return gridEmployee, so each group of names reaches a single control.
    ''' </summary>
    Friend ReadOnly Property EmployeeView As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return viewEmployee
        End Get
    End Property

    Friend ReadOnly Property gcEmployee As DevExpress.XtraGrid.GridControl
        Get
            Return gridEmployee
        End Get
    End Property

    Friend ReadOnly Property grdEmployee As DevExpress.XtraGrid.GridControl
        Get
            Return gridEmployee
        End Get
    End Property

    Friend ReadOnly Property grdEmployees As DevExpress.XtraGrid.GridControl
        Get
            Return gridEmployee
        End Get
    End Property

    Friend ReadOnly Property grdEmployeeView As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return viewEmployee
        End Get
    End Property

    Friend ReadOnly Property gridEmployees As DevExpress.XtraGrid.GridControl
        Get
            Return gridEmployee
        End Get
    End Property

    Friend ReadOnly Property gvEmployee As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return viewEmployee
        End Get
    End Property

    Friend ReadOnly Property gvEmployees As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return viewEmployee
        End Get
    End Property

    Friend ReadOnly Property lblActive As System.Windows.Forms.Label
        Get
            Return lblCount
        End Get
    End Property

    Friend ReadOnly Property txtAddress As System.Windows.Forms.TextBox
        Get
            Return txtEmployeeAddress
        End Get
    End Property

    ''' <summary>
    ''' txtEmployeeName returns txtEmployeeLastName, the same box as txtField2, which
    ''' SetControlsEnabled clears.
    ''' </summary>
    Friend ReadOnly Property txtEmployeeName As System.Windows.Forms.TextBox
        Get
            Return txtEmployeeLastName
        End Get
    End Property

    Friend ReadOnly Property txtField2 As System.Windows.Forms.TextBox
        Get
            Return txtEmployeeLastName
        End Get
    End Property

    ''' <summary>
    ''' txtAddress and txtField3 both return txtEmployeeAddress, and txtField4 and txtPhone both
    ''' return txtEmployeePhone.
    ''' </summary>
    Friend ReadOnly Property txtField3 As System.Windows.Forms.TextBox
        Get
            Return txtEmployeeAddress
        End Get
    End Property

    Friend ReadOnly Property txtField4 As System.Windows.Forms.TextBox
        Get
            Return txtEmployeePhone
        End Get
    End Property

    Friend ReadOnly Property txtPhone As System.Windows.Forms.TextBox
        Get
            Return txtEmployeePhone
        End Get
    End Property

    ''' <summary>
    ''' txtSearch and ucCl1 return txtCriteria1, the box whose KeyPress event HandleKeyPress
    ''' handles. HandleKeyPress therefore reads and rewrites its own sender's text through
    ''' txtSearch.
    ''' </summary>
    Friend ReadOnly Property txtSearch As System.Windows.Forms.TextBox
        Get
            Return txtCriteria1
        End Get
    End Property

    Friend ReadOnly Property ucCl1 As System.Windows.Forms.TextBox
        Get
            Return txtCriteria1
        End Get
    End Property
    ''' <summary>
    ''' The message box title under the name the window's pieces use (gMsgTitle).
    ''' </summary>
    Private ReadOnly Property gProjName As String
        Get
            ' gMsgTitle is read on each access, so a change to it shows in the next message that
            ' uses gProjName.
            Return gMsgTitle
        End Get
    End Property

    ''' <summary>
    ''' The window's procedures under the names its pieces call them by, each forwarding to the one
    ''' that does it.
    ''' </summary>
    Private Sub PrintEmployeeGrid(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' sender and e are passed to PrintGrid unchanged.
        PrintGrid(sender, e)
    End Sub
End Class
