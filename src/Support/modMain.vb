''' <summary>
''' The program-wide names that the product window uses: its window placement and label colours,
''' the master lists it reads, and the grid settings it follows.
''' </summary>
Module modMain
    ''' <summary>
    ''' The kinds of transaction window a product list can be asked for.
    ''' </summary>
    Friend Enum enumTransactionForm
        PurchaseOrder
    End Enum

    ''' <summary>
    ''' The kinds of category list a combo box can hold.
    ''' </summary>
    Friend Enum CategoryType
        Product
        vansalers
    End Enum

    ''' <summary>
    ''' The master tables that the combo boxes list.
    ''' </summary>
    Friend NotInheritable Class DatabaseTableMaster
        Friend Const tbl_Products As String = "tblProduct"
    End Class

    ''' <summary>
    ''' The product table's key field, and the list fields the product window reloads after its
    ''' master list window closes; strModuleCaption tells that window which list to show (no file
    ''' holds its text, so it is empty, as the hidden names read).
    ''' </summary>
    Friend Const strProdID As String = "P_ID"
    Friend Const strProduct As String = "Product"
    Friend Const strBrand As String = "Brand"
    Friend Const strModuleCaption As String = ""

    ''' <summary>
    ''' True while a window is shown docked inside the main window, which then places it itself.
    ''' </summary>
    Friend IsFormDock As Boolean

    ''' <summary>
    ''' Grid settings by name: xsProductWrap wraps long remarks, xsCompactTooltipDisplay shows the
    ''' shared tooltips instead of the grid's own hints. Both start off.
    ''' </summary>
    Friend objSettingsSec As New Dictionary(Of String, Boolean) From {{"xsProductWrap", False}, {"xsCompactTooltipDisplay", False}}

    ''' <summary>
    ''' Centres the window in the working area of the screen that shows it.
    ''' </summary>
    Friend Sub SetControlLocation(ByVal window As Form)
        Dim area As Rectangle = Screen.FromControl(window).WorkingArea
        window.Location = New Point(area.Left + Math.Max(0, (area.Width - window.Width) \ 2), area.Top + Math.Max(0, (area.Height - window.Height) \ 2))
    End Sub

    ''' <summary>
    ''' Applies the signed-in user's rights to the window whose module tag is given (the product
    ''' window passes lblProductCode.Tag, which no file sets). No rights are kept anywhere in this
    ''' source, so no control is taken away: the user table's plain reads (frmUser: tblUser's
    ''' LoginName and UserName, the list's "userid" column) and its hidden save hold a name,
    ''' password, full name, active flag and admin flag, but no right per window or module; the
    ''' user window's "Privilege Settings" item (btnPrivilegeSettings) has no handler; the sign-in
    ''' window (frmLogin, a stand-in) checks no user and sets no RecordStore.Flags.UserId. The body
    ''' would read the signed-in user's rights for this module tag from the table that such a
    ''' privilege window keeps.
    ''' </summary>
    Friend Sub UserRights(ByVal moduleTag As Object)
    End Sub

    ''' <summary>
    ''' Fills the combo box with the list of the given kind, through the combo box helper.
    ''' Product: the product categories, the list that the product window saves its category to
    ''' (frmProduct.SaveRecord.vb) and fills its edit box from (frmProduct.LoadSelectedRecord.vb), and that the master list
    ''' window shows with the same key and name columns; its table and column names are hidden
    ''' strings, so it fills as far as they let it. vansalers: no file names a van salesmen's list
    ''' (no query, no master list and no read of the product window's cmbvansales), so that box
    ''' stays as it is; its table would be the one the van sales code keeps its salesmen in.
    ''' </summary>
    Friend Sub FillCombo(ByVal combo As ComboBox, ByVal type As CategoryType)
        If type = CategoryType.Product Then
            Call New clsComboBoxData().PopulateComboBox(combo, Support.StringTable2.GetString(123050), Support.StringTable2.GetString(18453), Support.StringTable2.GetString(123037))
        End If
    End Sub

    ''' <summary>
    ''' Gives every label on the window, inside containers too, the window's text colour.
    ''' </summary>
    Friend Sub ColorAllLabels(ByVal parent As Control)
        For Each child As Control In parent.Controls
            If TypeOf child Is Label Then child.ForeColor = parent.FindForm().ForeColor
            ColorAllLabels(child)
        Next
    End Sub
End Module
