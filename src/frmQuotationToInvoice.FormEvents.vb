' Handles this quotation-to-invoice form's events. On load it applies font and headline settings,
' registers Escape handling, resets the controls, sets up both grids and loads clients. F6 starts
' the conversion and Escape closes the form. Closing clears state and removes the Escape
' registration made at load. Clicking the aircraft-order checkbox reruns the check that load
' performs.
Imports DevComponents.DotNetBar
Imports DevExpress.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports Support

Partial Public Class frmQuotationToInvoice
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub HandleActionClick(sender As Object, e As EventArgs) Handles chkAircraftOrder.Click
        Dim chk As Boolean
        ' Reruns the load-time check with the checkbox's current state.
        chk = CheckEdit_IsSONeeded(chkAircraftOrder.Checked)
    End Sub

    Private Sub OnFormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        clear()

        ' Undoes the setEscapeKey registration made in InitializeLayout.
        Call removeEscapeKey(Me)

    End Sub

    Private Sub HandleKeyShortcuts(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim kEnter As Keys = e.KeyCode

        ' F1 to F5 are caught but do nothing, and any other key passes through unhandled.
        Select Case kEnter

            Case Keys.F1
                Exit Select
            Case Keys.F2
                Exit Select
            Case Keys.F3
                Exit Select
            Case Keys.F4
                Exit Select
            Case Keys.F5
                Exit Select
            Case Keys.F6
                ' The key event's sender and args are handed on, so the conversion routine
                ' receives KeyEventArgs rather than click arguments.
                ConvertQuotationToInvoice(sender, e)
            Case Keys.Escape
                Me.Close()

        End Select

    End Sub

    Private Sub InitializeLayout(sender As Object, e As EventArgs) Handles MyBase.Load

        LabelX1.Font = New Font(UdfSettings.strSixthFont, UdfSettings.intFifthFontSize, FontStyle.Regular, GraphicsUnit.Point, CType(UdfSettings.intFifthFontCharSet, Byte))

        Call setEscapeKey(Me)
        Call windowFormLocation(btnAddNew, New Point(878, 5), Me.Size)

        CheckEdit_IsSONeeded(chkAircraftOrder.Checked)
        FindQuoToInv_ResetFormControlValues(Me)

        gridMaterielInfo.Enabled = True
        ConfigureQuotationGrid()
        ConfigureGridSummaries()

        ' Shows only rows whose ISDEL is null.
        GridView9.ActiveFilterString = "isnull([ISDEL])"
        FindClientWithCriteria(FRM_CONTROL_CLIENT_FIND_VALUE_CSD_VALUE, "")

        LabelX1.Text = UdfSettings.strThirdHeadLine

    End Sub

    ''' <summary>
    ''' Clearing the group summaries first stops repeated calls from stacking duplicate group sums.
    ''' Each of the two columns gets a footer sum and a group sum.
    ''' </summary>
    Private Sub ConfigureGridSummaries()
        GridView9.RefreshData()
        GridView9.GroupSummary.Clear()
        GridView9.OptionsView.ShowFooter = True
        GridView9.OptionsView.GroupFooterShowMode = GroupFooterShowMode.VisibleAlways

        Dim firstColumn As GridColumn = New GridColumn()
        firstColumn = GridView9.Columns(StringTable2.GetString(27584))
        firstColumn.SummaryItem.SummaryType = SummaryItemType.Sum
        firstColumn.SummaryItem.DisplayFormat = StringTable2.GetString(31518)
        GridView9.GroupSummary.Add(SummaryItemType.Sum, StringTable2.GetString(27584))

        Dim secondColumn As GridColumn = New GridColumn()
        secondColumn = GridView9.Columns(StringTable2.GetString(183666))
        secondColumn.SummaryItem.SummaryType = SummaryItemType.Sum
        secondColumn.SummaryItem.DisplayFormat = StringTable2.GetString(31559)
        GridView9.GroupSummary.Add(SummaryItemType.Sum, StringTable2.GetString(183666))
    End Sub

End Class
