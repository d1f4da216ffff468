' Drives a cash receipt report built on ActiveReports, with its layout controls held as WithEvents
' fields so the event handlers can reach them. At report start, it sets the page margins and, for
' one printer mode, the orientation, paper kind and paper size. It then blanks the receipt and
' bank text boxes and fills the condition box from a string table. During the run, the FetchData
' handler advances a fetch counter and decides end of data against the current document's row
' limit. The detail Format handler keeps a separate instance counter. All numeric constants come
' from Support.ResourceReader at fixed offsets.
Partial Public Class arCashReceiptTax5x9
    Inherits DataDynamics.ActiveReports.ActiveReport
    ''' <summary>
    ''' These are the receipt's layout controls. Declaring them WithEvents lets handlers bind to
    ''' their events through Handles clauses, and ApplyPageSettings resets the bank text boxes and
    ''' ConditionTextBox before any data is fetched.
    ''' </summary>
    Private WithEvents ConditionTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents PayeePicture As DataDynamics.ActiveReports.Picture
    Private WithEvents BankBranchTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents BankTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents PrintDatePaidLabel As DataDynamics.ActiveReports.Label
    Private WithEvents Caption38Label As DataDynamics.ActiveReports.Label
    Private WithEvents BankRefTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line34 As DataDynamics.ActiveReports.Line
    Private WithEvents Caption37Label As DataDynamics.ActiveReports.Label
    Private WithEvents Caption39Label As DataDynamics.ActiveReports.Label
    Private WithEvents Caption34Label As DataDynamics.ActiveReports.Label
    Private WithEvents CashCheckBox As DataDynamics.ActiveReports.CheckBox
    Private WithEvents ChequeCheckBox As DataDynamics.ActiveReports.CheckBox
    Private WithEvents TransferCheckBox As DataDynamics.ActiveReports.CheckBox
    Private WithEvents Line3 As DataDynamics.ActiveReports.Line
    Private WithEvents Caption36Label As DataDynamics.ActiveReports.Label
    Private WithEvents ChequeLine As DataDynamics.ActiveReports.Line
    Private WithEvents TransferLine As DataDynamics.ActiveReports.Line
    Private WithEvents CreditCardCheckBox As DataDynamics.ActiveReports.CheckBox
    Private WithEvents Line37 As DataDynamics.ActiveReports.Line
    Private WithEvents Caption45Label As DataDynamics.ActiveReports.Label
    Private WithEvents PrintDateReceiptLabel As DataDynamics.ActiveReports.Label
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents Line22 As DataDynamics.ActiveReports.Line
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents Label7 As DataDynamics.ActiveReports.Label
    Private WithEvents Line7 As DataDynamics.ActiveReports.Line
    Private WithEvents Line42 As DataDynamics.ActiveReports.Line
    Private WithEvents Line35 As DataDynamics.ActiveReports.Line
    Private WithEvents Line1 As DataDynamics.ActiveReports.Line

    ''' <summary>
    ''' Runs each time the report engine asks for a record. _fetchIndex keeps its value across
    ''' calls, so the number of detail rows depends on its starting value and on the step read on
    ''' the next line.
    ''' </summary>
    Private Sub OnDetailFetch(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        _fetchIndex = _fetchIndex + Support.ResourceReader.ReadInt32(149808)

        ' The limit comes from the rows of the document that Support.ReportContext holds as
        ' current, so that document must be set before the report runs. For example, once the
        ' index becomes greater than the limit, the first branch is taken.
        If _fetchIndex > Support.RowCountReader.GetLimit(Support.ReportContext.ActiveDocument.Current.Rows) Then
            ' Both branches set the EOF flag through FetchEofSetter, each to whether its own
            ' stored integer is nonzero. Which branch actually stops the data therefore depends on
            ' those stored values alone.
            Support.FetchEofSetter.Invoke(eArgs, Support.ResourceReader.ReadInt32(149812) <> 0)
        Else
            Support.FetchEofSetter.Invoke(eArgs, Support.ResourceReader.ReadInt32(149816) <> 0)
        End If
    End Sub

    ''' <summary>
    ''' Fires when the detail section is formatted and updates _instanceCount, either by resetting
    ''' it or by adding a step, with both values read from resources.
    ''' </summary>
    Private Sub OnDetailFormat(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        ' The inner If turns the comparison into 1 when _instanceCount is below the threshold and
        ' 0 otherwise. That integer is then compared with another stored integer, so whether a low
        ' count resets or increments depends on whether that value is 1 or 0.
        If If(_instanceCount < Support.ResourceReader.ReadInt32(149820), 1, 0) = Support.ResourceReader.ReadInt32(149824) Then
            _instanceCount = Support.ResourceReader.ReadInt32(149828)
        Else
            _instanceCount += Support.ResourceReader.ReadInt32(149832)
        End If
    End Sub

    ''' <summary>
    ''' This is the ReportStart handler, so it runs before any FetchData or Format event, and
    ''' everything set here applies to the whole run.
    ''' </summary>
    Private Sub ApplyPageSettings(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Dim settings As DataDynamics.ActiveReports.PageSettings = Support.PageSettingsGetter.Invoke(Me)
        ' Each margin is read as a Single and passed through InstanceHolder108.Convert before its
        ' setter. PageMarginsReader is called afresh for every margin on the same settings object.
        Support.LeftMarginSetter.Invoke(Support.PageMarginsReader.Invoke(settings), Support.InstanceHolder108.Convert(Support.ResourceReader.ReadSingle(149836)))
        Support.RightMarginSetter.Invoke(Support.PageMarginsReader.Invoke(settings), Support.InstanceHolder108.Convert(Support.ResourceReader.ReadSingle(149840)))
        Support.TopMarginSetter.Invoke(Support.PageMarginsReader.Invoke(settings), Support.InstanceHolder108.Convert(Support.ResourceReader.ReadSingle(149844)))
        Support.BottomMarginSetter.Invoke(Support.PageMarginsReader.Invoke(settings), Support.InstanceHolder108.Convert(Support.ResourceReader.ReadSingle(149848)))
        ' Orientation, paper kind and paper size change only when Support.AppFlags.PrinterMode
        ' equals the stored integer. In any other mode they keep the values the report already
        ' has.
        Dim printerMode As Integer = Support.AppFlags.PrinterMode
        If printerMode = Support.ResourceReader.ReadInt32(149852) Then
            Support.PageOrientationSetter.Invoke(settings, Support.ResourceReader.ReadInt32(149856))
            Support.PaperKindSetter.Invoke(Support.PageSettingsGetter.Invoke(Me), Support.ResourceReader.ReadInt32(149860))
            Support.PaperHeightSetter.Invoke(settings, Support.InstanceHolder108.Convert(Support.ResourceReader.ReadSingle(149864)))
            Support.PaperWidthSetter.Invoke(settings, Support.InstanceHolder108.Convert(Support.ResourceReader.ReadSingle(149868)))
        End If
        settings = Support.PageSettingsHolder.PageSettings
        ' Each receipt and bank text box is set to an empty string at start, so none prints
        ' design-time text unless it is given a value later.
        Support.ProtectedSelfHolder040.SetValue(ReceiptField01, "")
        Support.ProtectedSelfHolder040.SetValue(ReceiptField02, "")
        Support.ProtectedSelfHolder040.SetValue(ReceiptField03, "")
        Support.ProtectedSelfHolder040.SetValue(ReceiptField04, "")
        Support.ProtectedSelfHolder040.SetValue(ReceiptField05, "")
        Support.ProtectedSelfHolder040.SetValue(ReceiptField06, "")
        Support.ProtectedSelfHolder040.SetValue(ReceiptField07, "")
        Support.ProtectedSelfHolder040.SetValue(BankTextBox, "")
        Support.ProtectedSelfHolder040.SetValue(BankRefTextBox, "")
        Support.ProtectedSelfHolder040.SetValue(BankBranchTextBox, "")
        Support.ProtectedSelfHolder040.SetValue(ReceiptField08, "")
        Support.ProtectedSelfHolder040.SetValue(ReceiptField09, "")
        Support.ProtectedSelfHolder040.SetValue(ReceiptField10, "")
        Support.ProtectedSelfHolder040.SetValue(ReceiptField11, "")
        Support.ProtectedSelfHolder040.SetValue(ReceiptField12, "")
        Support.ProtectedSelfHolder040.SetValue(ReceiptField13, "")
        Support.ProtectedSelfHolder040.SetValue(ReceiptField14, "")
        Support.ProtectedSelfHolder040.SetValue(ReceiptField15, "")
        Support.ProtectedSelfHolder040.SetValue(ReceiptField16, "")
        Support.ProtectedSelfHolder040.SetValue(ReceiptField17, "")
        Support.ProtectedSelfHolder040.SetValue(ReceiptField18, "")
        Support.ProtectedSelfHolder040.SetValue(ReceiptField19, "")
        Support.ProtectedSelfHolder040.SetValue(ReceiptField20, "")
        Support.ProtectedSelfHolder040.SetValue(ReceiptField21, "")
        Support.ProtectedSelfHolder040.SetValue(ReceiptField22, "")
        Support.ProtectedSelfHolder040.SetValue(ReceiptField23, "")
        Support.ProtectedSelfHolder040.SetValue(ReceiptField24, "")
        ' Among the controls set here, ConditionTextBox is the only one given text, taken from
        ' StringTable2 at a fixed key.
        Support.ProtectedSelfHolder040.SetValue(ConditionTextBox, Support.StringTable2.GetString(295455))
    End Sub
End Class
