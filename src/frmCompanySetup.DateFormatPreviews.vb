Imports DevExpress.XtraEditors.Repository
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports Support
Partial Public Class frmCompanySetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the NFS preview when the fiscal-year box is toggled. Each part goes into the array
    ''' at a slot number read from ResourceReader, so the order of the final text follows those
    ''' numbers, not the order of the statements. String.Concat joins the slots in index order, and
    ''' a slot nothing writes keeps whatever the factory put there.
    ''' </summary>
    Private Sub OnNfsFiscalYearChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNFSDateFiscalYear.CheckedChanged

        Dim ln As Windows.Forms.Label = lblNFSDate

        ' The array length also comes from ResourceReader. A slot number at or past that length
        ' raises IndexOutOfRangeException, and if two slot numbers are equal, the later assignment
        ' wins.
        Dim a() As String = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(33108))
        a(ResourceReader.ReadInt32(33112)) = lblNFSDateSep.Text
        a(ResourceReader.ReadInt32(33116)) = GetCheckBoxFlagText(chkNFSDateFiscalYear)
        a(ResourceReader.ReadInt32(33120)) = GetCheckBoxAmountText(chkNFSDateTime)
        a(ResourceReader.ReadInt32(33124)) = GetCheckBoxLabelText(chkNFSDate)
        a(ResourceReader.ReadInt32(33128)) = GetComboItemText(cmbNFSDateSuffix)
        ln.Text = String.Concat(a)
    End Sub

    ''' <summary>
    ''' When the character code equals the stored number, Handled is set from a second stored number
    ''' and a message box is shown. CBool gives True for any nonzero value, which keeps the
    ''' character from the control. Every other character is decided by
    ''' StringDateHelpers.IsWeekendDay on its code.
    ''' </summary>
    Private Sub FilterFirstKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If Convert.ToInt32(e.KeyChar) = ResourceReader.ReadInt32(33132) Then
            e.Handled = CBool(ResourceReader.ReadInt32(33136))
            MsgBox(StringTable2.GetString(11733))
        Else
            e.Handled = StringDateHelpers.IsWeekendDay(Convert.ToInt32(e.KeyChar))
        End If
    End Sub

    ''' <summary>
    ''' Writes lblNFSDate from the same controls as OnNfsFiscalYearChanged and OnNfsDateChanged.
    ''' </summary>
    Private Sub OnNfsTimeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNFSDateTime.CheckedChanged

        Dim ln As Windows.Forms.Label = lblNFSDate

        ' Same slot layout as the fiscal-year handler, but its size and slot numbers come from
        ' this handler's own ResourceReader offsets.
        Dim a() As String = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(33140))
        a(ResourceReader.ReadInt32(33144)) = lblNFSDateSep.Text
        a(ResourceReader.ReadInt32(33148)) = GetCheckBoxFlagText(chkNFSDateFiscalYear)
        a(ResourceReader.ReadInt32(33152)) = GetCheckBoxAmountText(chkNFSDateTime)
        a(ResourceReader.ReadInt32(33156)) = GetCheckBoxLabelText(chkNFSDate)
        a(ResourceReader.ReadInt32(33160)) = GetComboItemText(cmbNFSDateSuffix)
        ln.Text = String.Concat(a)
    End Sub

    ''' <summary>
    ''' Builds the text by direct concatenation in a fixed order: separator, fiscal-year text, time
    ''' text, then suffix item text. The date check box text is not part of this string.
    ''' </summary>
    Private Sub OnNfsSuffixChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbNFSDateSuffix.SelectedIndexChanged

        Dim ln As Windows.Forms.Label = lblNFSDate
        ln.Text = lblNFSDateSep.Text & GetCheckBoxFlagText(chkNFSDateFiscalYear) & _
            GetCheckBoxAmountText(chkNFSDateTime) & GetComboItemText(cmbNFSDateSuffix)
    End Sub

    ''' <summary>
    ''' Same filter as FilterFirstKeyPress, with its own stored key code and Handled value.
    ''' </summary>
    Private Sub FilterSecondKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If Convert.ToInt32(e.KeyChar) = ResourceReader.ReadInt32(33164) Then
            e.Handled = CBool(ResourceReader.ReadInt32(33168))
            MsgBox(StringTable2.GetString(11733))
        Else
            e.Handled = StringDateHelpers.IsWeekendDay(Convert.ToInt32(e.KeyChar))
        End If
    End Sub

    ''' <summary>
    ''' Same filter again, with its own stored key code and Handled value.
    ''' </summary>
    Private Sub FilterThirdKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If Convert.ToInt32(e.KeyChar) = ResourceReader.ReadInt32(33172) Then
            e.Handled = CBool(ResourceReader.ReadInt32(33176))
            MsgBox(StringTable2.GetString(11733))
        Else
            e.Handled = StringDateHelpers.IsWeekendDay(Convert.ToInt32(e.KeyChar))
        End If
    End Sub

    ''' <summary>
    ''' KeyDown counterpart of the filters: e.KeyCode is compared with a stored number. On a match,
    ''' Handled is set from a stored number and the shared message is shown. Other keys leave
    ''' Handled as it came.
    ''' </summary>
    Private Sub HandleNavigationKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = ResourceReader.ReadInt32(33180) Then
            e.Handled = CBool(ResourceReader.ReadInt32(33184))
            MsgBox(StringTable2.GetString(11733))
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all four NIS controls, so any change rebuilds lblNISDate from the current
    ''' state of all five sources.
    ''' </summary>
    Private Sub RefreshNisDatePreview(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNISDateFiscalYear.CheckedChanged, chkNISDateTime.CheckedChanged, chkNISDate.CheckedChanged, cmbNISDateSuffix.SelectedIndexChanged

        Dim ln As Windows.Forms.Label = lblNISDate

        Dim a() As String = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(33188))
        a(ResourceReader.ReadInt32(33192)) = lblNISDateSep.Text
        a(ResourceReader.ReadInt32(33196)) = GetCheckBoxFlagText(chkNISDateFiscalYear)
        a(ResourceReader.ReadInt32(33200)) = GetCheckBoxAmountText(chkNISDateTime)
        a(ResourceReader.ReadInt32(33204)) = GetCheckBoxLabelText(chkNISDate)
        a(ResourceReader.ReadInt32(33208)) = GetComboItemText(cmbNISDateSuffix)
        ln.Text = String.Concat(a)
    End Sub

    ''' <summary>
    ''' Same pattern for the CNIN group, whose time and date boxes are the chkCNINCashinvoice pair.
    ''' Each call reads current control state, so the order in which events fire does not change the
    ''' result.
    ''' </summary>
    Private Sub RefreshCninDatePreview(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCNINDateFiscalYear.CheckedChanged, chkCNINCashinvoiceDateTime.CheckedChanged, chkCNINCashinvoiceDate.CheckedChanged, cmbCNINDateSuffix.SelectedIndexChanged

        Dim ln As Windows.Forms.Label = lblCNINDate

        Dim a() As String = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(33212))
        a(ResourceReader.ReadInt32(33216)) = lblCNINDateSep.Text
        a(ResourceReader.ReadInt32(33220)) = GetCheckBoxFlagText(chkCNINDateFiscalYear)
        a(ResourceReader.ReadInt32(33224)) = GetCheckBoxAmountText(chkCNINCashinvoiceDateTime)
        a(ResourceReader.ReadInt32(33228)) = GetCheckBoxLabelText(chkCNINCashinvoiceDate)
        a(ResourceReader.ReadInt32(33232)) = GetComboItemText(cmbCNINDateSuffix)
        ln.Text = String.Concat(a)
    End Sub

    ''' <summary>
    ''' Same pattern for the DLDY group, with its own stored size and slot numbers.
    ''' </summary>
    Private Sub RefreshDldyDatePreview(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDLDYDateFiscalYear.CheckedChanged, chkDLDYDateTime.CheckedChanged, chkDLDYDate.CheckedChanged, cmbDLDYDateSuffix.SelectedIndexChanged

        Dim ln As Windows.Forms.Label = lblDLDYDate

        Dim a() As String = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(33236))
        a(ResourceReader.ReadInt32(33240)) = lblDLDYDateSep.Text
        a(ResourceReader.ReadInt32(33244)) = GetCheckBoxFlagText(chkDLDYDateFiscalYear)
        a(ResourceReader.ReadInt32(33248)) = GetCheckBoxAmountText(chkDLDYDateTime)
        a(ResourceReader.ReadInt32(33252)) = GetCheckBoxLabelText(chkDLDYDate)
        a(ResourceReader.ReadInt32(33256)) = GetComboItemText(cmbDLDYDateSuffix)
        ln.Text = String.Concat(a)
    End Sub

    ''' <summary>
    ''' Body matches the fiscal-year and time handlers; only the ResourceReader offsets for size and
    ''' slots differ.
    ''' </summary>
    Private Sub OnNfsDateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNFSDate.CheckedChanged

        Dim ln As Windows.Forms.Label = lblNFSDate

        Dim a() As String = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(33260))
        a(ResourceReader.ReadInt32(33264)) = lblNFSDateSep.Text
        a(ResourceReader.ReadInt32(33268)) = GetCheckBoxFlagText(chkNFSDateFiscalYear)
        a(ResourceReader.ReadInt32(33272)) = GetCheckBoxAmountText(chkNFSDateTime)
        a(ResourceReader.ReadInt32(33276)) = GetCheckBoxLabelText(chkNFSDate)
        a(ResourceReader.ReadInt32(33280)) = GetComboItemText(cmbNFSDateSuffix)
        ln.Text = String.Concat(a)
    End Sub

    Private Sub HandleEmptyClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub HandleSelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDateFormat.SelectedIndexChanged
        ' Subtracting the stored offset k sends selected indices k and k+1 to the first branch and
        ' all others to the second. With no selection, SelectedIndex is -1 and is shifted the same
        ' way.
        Select Case cmbDateFormat.SelectedIndex - ResourceReader.ReadInt32(33284)
            Case 0, 1
                ' Enabled comes from a stored number via CBool, nonzero meaning True. Checked is
                ' not touched, so a checked box keeps its state when disabled.
                chkNFSDateFiscalYear.Enabled = CBool(ResourceReader.ReadInt32(33288))
            Case Else
                chkNFSDateFiscalYear.Enabled = CBool(ResourceReader.ReadInt32(33292))
        End Select
    End Sub

    ''' <summary>
    ''' Same shape as HandleNavigationKeyDown, with its own stored key code and Handled value.
    ''' </summary>
    Private Sub HandleDeleteKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = ResourceReader.ReadInt32(33296) Then
            e.Handled = CBool(ResourceReader.ReadInt32(33300))
            MsgBox(StringTable2.GetString(11733))
        End If
    End Sub

    ''' <summary>
    ''' Same shape again; only the stored key code and Handled value differ.
    ''' </summary>
    Private Sub HandleInsertKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = ResourceReader.ReadInt32(33304) Then
            e.Handled = CBool(ResourceReader.ReadInt32(33308))
            MsgBox(StringTable2.GetString(11733))
        End If
    End Sub

    ''' <summary>
    ''' Same shape; the message shown is the shared StringTable2 entry used by every key handler
    ''' here.
    ''' </summary>
    Private Sub HandleTabKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = ResourceReader.ReadInt32(33312) Then
            e.Handled = CBool(ResourceReader.ReadInt32(33316))
            MsgBox(StringTable2.GetString(11733))
        End If
    End Sub

    ''' <summary>
    ''' Same shape, with its own stored key code and Handled value.
    ''' </summary>
    Private Sub HandleEnterKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = ResourceReader.ReadInt32(33320) Then
            e.Handled = CBool(ResourceReader.ReadInt32(33324))
            MsgBox(StringTable2.GetString(11733))
        End If
    End Sub

    ''' <summary>
    ''' Same shape; keys other than the stored one pass through with Handled unchanged.
    ''' </summary>
    Private Sub HandleCancelKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = ResourceReader.ReadInt32(33328) Then
            e.Handled = CBool(ResourceReader.ReadInt32(33332))
            MsgBox(StringTable2.GetString(11733))
        End If
    End Sub

End Class
