Namespace Global.Support
''' <summary>
''' Program-wide switches and values that the windows share.
''' </summary>
Friend NotInheritable Class AppFlags
    ''' <summary>
    ''' True while the program is not registered: it starts so and only frmRegister's check
    ''' clears it. Settings and print layouts then take their fixed values, not the stored ones.
    ''' </summary>
    Friend Shared IsQuietMode As Boolean = True
    ''' <summary>
    ''' When set, the main window closes without asking the user to confirm.
    ''' </summary>
    Friend Shared CloseCheck As Boolean
    ''' <summary>
    ''' The windows' own switches: which mode a window was opened in, what it is doing now.
    ''' </summary>
    Friend Shared AllowEdit, AllowNew, AlternateLookup, AlternateSearchEnabled As Boolean
    Friend Shared blnMove, blnSearch, blnSearchBarcode, chkGroup, FAXFLAG, Flag As Boolean
    Friend Shared FromItemText, InputRef, IsAddRequest, IsAlternateMode, IsBusy As Boolean
    Friend Shared IsClosing, IsCustomerLookup, IsDetailOpen, IsEditing As Boolean
    Friend Shared IsEditMode, IsLoading, IsLookupPending, IsModified As Boolean
    Friend Shared IsMultiSelect, IsNavigating, IsNewInvoice, IsNewRecord As Boolean
    Friend Shared IsOpeningDetail, IsProductLookup, IsProductSelection As Boolean
    Friend Shared IsQuotationMode, IsReceiveForm, IsSaved, IsSelectionMode, IsSet As Boolean
    Friend Shared LookupMode, ModeFlag, OpenedForEdit, OpenedFromLookup As Boolean
    Friend Shared ProductLookup, SelectMode, sFirstEntry, SlipMode, StateFlag As Boolean
    Friend Shared UseAlternateQuery, UseInvoiceDates, WorkspaceMode As Boolean

    ''' <summary>
    ''' The cash handed over and the change given back for the sale being printed.
    ''' </summary>
    Friend Shared CashAmount, ChangeAmount As Double
    ''' <summary>
    ''' Print margins and the offsets by which receipt layouts move their fields.
    ''' </summary>
    Friend Shared PrintMarginTop, PrintMarginBottom, PrintMarginLeft, PrintMarginRight As Double
    Friend Shared Top5Layer1, Top5Layer2, Top6Layer1, Top6Layer2 As Double
    ''' <summary>
    ''' The margins that frmSetMargin keeps, under the names the layered receipts read: the
    ''' 5-layer receipt's page top (1st layer) and field offset (2nd layer), the 6-layer receipt's
    ''' page top (1st layer) and left offset (2nd layer).
    ''' </summary>
    Friend Shared Property VerticalOffset As Double
        Get
            Return Top5Layer1
        End Get
        Set(ByVal value As Double)
            Top5Layer1 = value
        End Set
    End Property

    Friend Shared Property TopOffset As Single
        Get
            Return CSng(Top5Layer2)
        End Get
        Set(ByVal value As Single)
            Top5Layer2 = value
        End Set
    End Property

    Friend Shared Property HeightAdjustment As Double
        Get
            Return Top6Layer1
        End Get
        Set(ByVal value As Double)
            Top6Layer1 = value
        End Set
    End Property

    Friend Shared Property MarginLeft As Double
        Get
            Return Top6Layer2
        End Get
        Set(ByVal value As Double)
            Top6Layer2 = value
        End Set
    End Property

    ''' <summary>
    ''' Reads back the margins that frmSetMargin saved in the "Margin" settings; a margin never
    ''' saved stays 0.
    ''' </summary>
    Friend Shared Sub LoadMargins()
        Top5Layer1 = CDbl(SettingsStore.ReadValue("Margin", "Top5Layer1", "0"))
        Top5Layer2 = CDbl(SettingsStore.ReadValue("Margin", "Top5Layer2", "0"))
        Top6Layer1 = CDbl(SettingsStore.ReadValue("Margin", "Top6Layer1", "0"))
        Top6Layer2 = CDbl(SettingsStore.ReadValue("Margin", "Top6Layer2", "0"))
    End Sub
    ''' <summary>
    ''' Choices and keys the windows pass to one another.
    ''' </summary>
    Friend Shared BranchFilter, CurrentMode, DefaultPrinter, EmployeeCode, IsCurrency As Integer
    Friend Shared Mode, PaperMode, PaperSizeIndex, PrinterMode As Integer
    Friend Shared CurrentFlag As Long
End Class
End Namespace
