Imports Support

Namespace Global.BelriRia
''' <summary>
''' Helpers that the customer window's pieces call by name: key handling, text checks, the combo
''' box of customer groups and the window's settings.
''' </summary>
Friend Module AppUtils
    ''' <summary>
    ''' The caption of the program's message boxes: the program's name.
    ''' </summary>
    Friend ReadOnly Msg As String = Application.ProductName
    ''' <summary>
    ''' True in the edition whose windows float with their own border; otherwise a window fills
    ''' its container.
    ''' </summary>
    Friend VersionBooks As Boolean
    ''' <summary>
    ''' The font of the item texts; a window lets it go when it loads.
    ''' </summary>
    Friend ItemTextFont As Font = SystemFonts.DefaultFont

    ''' <summary>
    ''' How an address's parts are separated: WithComma keeps them on one line.
    ''' </summary>
    Friend Enum enmAddSeparatorType
        WithComma
    End Enum

    ''' <summary>
    ''' The text made safe inside a quoted SQL literal: each quote is doubled.
    ''' </summary>
    Friend Function AddSlashes(ByVal text As String) As String
        Return text.Replace("'", "''")
    End Function

    Friend Sub ChangeKeyPressEventArguments(ByVal e As KeyPressEventArgs, ByVal handled As Boolean)
        e.Handled = handled
    End Sub

    Friend Sub ChangeKeyEventArguments(ByVal e As KeyEventArgs, ByVal handled As Boolean)
        e.Handled = handled
    End Sub

    ''' <summary>
    ''' True when the box holds nothing but blanks.
    ''' </summary>
    Friend Function IsTextBoxEmpty(ByVal box As TextBox) As Boolean
        Return box.Text.Trim().Length = 0
    End Function

    ''' <summary>
    ''' The user-facing text of the named item (the kind names the item's control type).
    ''' </summary>
    Friend Function ItemText(ByVal name As String, ByVal kind As String) As String
        Return LocRM.GetString(name)
    End Function

    ''' <summary>
    ''' Frees the memory that a closed window leaves behind.
    ''' </summary>
    Friend Sub ClearMemory(ByVal window As Form)
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

    ''' <summary>
    ''' Fills the combo box again from the table: display field, then key field.
    ''' </summary>
    Friend Sub Re_LoadComboBox(ByVal data As clsComboBoxData, ByVal combo As ComboBox, ByVal table As String, ByVal fieldName As String, ByVal keyField As String)
        data.PopulateComboBox(combo, table, fieldName, keyField)
    End Sub

    ''' <summary>
    ''' Selects the combo box item whose row matches the criteria (a filter such as "ID=42"),
    ''' showing that row's value of the named field; with no match the selection stays.
    ''' </summary>
    Friend Sub FindRecordByComboBox(ByVal data As clsComboBoxData, ByVal combo As ComboBox, ByVal criteria As String, ByVal fieldName As String)
        Dim table As DataTable = TryCast(combo.DataSource, DataTable)
        If table Is Nothing Then Exit Sub
        Dim rows() As DataRow = table.Select(criteria)
        If rows.Length > 0 Then combo.Text = CStr(rows(0)(fieldName))
    End Sub

    ''' <summary>
    ''' True when the text is a name rather than a number.
    ''' </summary>
    Friend Function IsString(ByVal text As String) As Boolean
        Return Not IsNumeric(text)
    End Function

    ''' <summary>
    ''' The text as a whole number; text that is no number gives the default.
    ''' </summary>
    Friend Function ConvertToIntergerPipo(ByVal text As String, ByVal defaultValue As Integer) As Integer
        Dim value As Integer
        If Integer.TryParse(text, value) Then Return value
        Return defaultValue
    End Function

    ''' <summary>
    ''' The two answers that the amount-in-words text takes as its last argument.
    ''' </summary>
    Friend Enum BooleanEnum
        [False] = 0
        [True] = 1
    End Enum

    ''' <summary>
    ''' The general settings that the printed bills follow.
    ''' </summary>
    Friend ReadOnly BXGeneralSettings As New GeneralSettings()

    ''' <summary>
    ''' The amount in words (AmountToTextConverter.Invoke) followed by the currency. The wording
    ''' choice in the last argument does not change this plain spelling.
    ''' </summary>
    Friend Function NumToStringArabic(ByVal amount As String, ByVal currency As String, ByVal wording As BooleanEnum) As String
        Return Support.AmountToTextConverter.Invoke(Val(amount)) & " " & currency
    End Function

    ''' <summary>
    ''' True when the check box or option button is ticked.
    ''' </summary>
    Friend Function IsChecked(ByVal box As Control) As Boolean
        If TypeOf box Is CheckBox Then Return DirectCast(box, CheckBox).Checked
        If TypeOf box Is RadioButton Then Return DirectCast(box, RadioButton).Checked
        Return False
    End Function

    ''' <summary>
    ''' The text, or Nothing when it holds nothing but blanks.
    ''' </summary>
    Friend Function IsEmptyThenNull(ByVal text As String) As String
        If text Is Nothing OrElse text.Trim().Length = 0 Then Return Nothing
        Return text
    End Function
End Module
End Namespace
