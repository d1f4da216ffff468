' Drives the invoice form: two Load handlers apply window defaults and fill the invoice grid, a
' key handler maps keys to refresh, load, save and close actions, and the close handler runs the
' bill update check. Both Load handlers touch the shared DatabaseModule flags, so whether the grid
' is rebuilt or reloaded depends on which handler runs first. Key codes, flags and sizes all come
' from ConstantTable or StringTable2.
Imports Support
Imports BelriRia.Support

Partial Public Class frmInvoiceMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents SearchGroupBox As System.Windows.Forms.GroupBox

#Region "Private Events --------------------------"

    ''' <summary>
    ''' Rebuilds the invoice grid from the changed batch when the shared update flag was already set
    ''' on entry, else loads the list; then resets the shared state from the constant table.
    ''' </summary>
    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If DatabaseModule.IsUpdating Then
            ' DatabaseModule.LongValue is read here, before it is overwritten below, so the
            ' rebuilt table uses the value present when the form loaded.
            GridBinder.Attach(InvoiceGrid, BuildInvoiceTable2(ConstantTable.ReadInt32(74924) <> 0, DatabaseModule.LongValue))
            Call InitializeInvoiceGrid()
            LayoutPerformer.Invoke(Me)
        Else
            Call LoadInvoiceGrid()
        End If
        ' Resetting afterwards means a later load takes the rebuild path only if the flag and
        ' value are set again first.
        DatabaseModule.LongValue = ConstantTable.ReadInt32(74928)
        KeyPreviewSetter.Invoke(Me, ConstantTable.ReadInt32(74932) <> 0)
        DatabaseModule.IsUpdating = ConstantTable.ReadInt32(74936) <> 0
    End Sub

    Private Sub OnFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The bill update check runs before the tool selection is cleared, on every close.
        Call CheckUpdate_Bill(Me)
        Call unSelectToolMain(Me)
    End Sub

    Private Sub OnKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            ' Select Case takes the first matching Case, so if two table entries hold the same key
            ' code only the earlier action runs.
            Case ConstantTable.ReadInt32(74940)
                Call RefreshInvoiceState(sender, e)
            Case ConstantTable.ReadInt32(74944)
                Call LoadInvoiceData(sender, e)
            Case ConstantTable.ReadInt32(74948)
                Call OnRefreshClick(sender, e)
            Case ConstantTable.ReadInt32(74952)
                KeyHandledSetter.Invoke(e, ConstantTable.ReadInt32(74956) <> 0)
            Case ConstantTable.ReadInt32(74960)
                Call HandleSaveClick(sender, e)
            Case ConstantTable.ReadInt32(74964)
                FormCloser.Attach(Me)
        End Select

    End Sub

    Private Sub ApplyFormDefaults(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        WindowFontHolder.Invoke(CharSetFontFactory.Invoke(StringTable2.GetString(538), ConstantTable.ReadSingle(74968), CType(ConstantTable.ReadInt32(74972), System.Drawing.FontStyle), CType(ConstantTable.ReadInt32(74976), System.Drawing.GraphicsUnit), CByte(ConstantTable.ReadInt32(74980))))
        ControlBoxSetter.Invoke(Me, ConstantTable.ReadInt32(74984) <> 0)
        MaximizeBoxSetter.Invoke(Me, ConstantTable.ReadInt32(74988) <> 0)
        MinimizeBoxSetter.Invoke(Me, ConstantTable.ReadInt32(74992) <> 0)
        FormBorderStyleSetter.Invoke(Me, CType(ConstantTable.ReadInt32(74996), System.Windows.Forms.FormBorderStyle))
        WindowCaptionSetter.Attach(Me, StringTable2.GetString(27277))
        DatabaseModule.IsUpdating = ConstantTable.ReadInt32(75000) <> 0
        ControlTextSetter.Invoke(SearchDateControl, "")
        ' Places the checkbox right of the date control plus a table gap; a date control at left
        ' 10 and width 120 puts it at 130 plus that gap.
        ControlLeftSetter.Invoke(ChkSearchProduct, ControlLeftReader.Invoke(SearchDateControl) + ControlWidthReader.Invoke(SearchDateControl) + ConstantTable.ReadInt32(75004))
        Holder043.Attach(FirstInputControl)
        ' On the update path OnFormLoad also calls this, so grid setup can run twice in one load.
        Call InitializeInvoiceGrid()
        ControlBackColorSetter.Invoke(InvoiceDateControl, ControlFaceColorGetter.Invoke())
    End Sub

#End Region

End Class
