' Drives the data and page setup of a report whose rows are supplied through FetchData events.
' Each FetchData call advances _pageIndex and sets the end-of-data flag by comparing it with
' _pageLimit. Two ReportStart handlers run before any fetch: one resets or advances _printPass,
' and the other writes margins, orientation and paper kind into the page settings, then blanks the
' numbered text fields and fills the notice label and caption. Every step, flag and measurement is
' read from Support.ConstantTable, so changing those entries changes behaviour without touching
' this code.
Partial Public Class arReceiptTaxA403
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Layout controls declared WithEvents so that Handles clauses can bind to their events.
    ''' </summary>
    Private WithEvents Line6 As DataDynamics.ActiveReports.Line
    Private WithEvents Line7 As DataDynamics.ActiveReports.Line
    Private WithEvents Label18 As DataDynamics.ActiveReports.Label
    Private WithEvents Label46 As DataDynamics.ActiveReports.Label

    Private Sub HandleFetchData(ByVal sender As Object, ByVal e As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        ' The counter grows by a stored step on every fetch. For example, with a step of 1 and a
        ' limit of 3, the fourth fetch is the first to exceed the limit.
        _pageIndex = _pageIndex + Support.ConstantTable.ReadInt32(252000)
        ' Rows counted past _pageLimit take one stored EOF flag and the rest take the
        ' other; a nonzero value means true.
        If _pageIndex > _pageLimit Then
            Support.FetchEofSetter.Invoke(e, Support.ConstantTable.ReadInt32(252004) <> 0)
        Else
            Support.FetchEofSetter.Invoke(e, Support.ConstantTable.ReadInt32(252008) <> 0)
        End If
    End Sub

    Private Sub HandleReportStart2(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ReportStart
        ' The If turns the comparison into 1 or 0, and that result is matched against a stored
        ' value. On a match, _printPass is replaced outright; otherwise it grows by a stored step.
        If If(_printPass < Support.ConstantTable.ReadInt32(252012), 1, 0) = Support.ConstantTable.ReadInt32(252016) Then
            _printPass = Support.ConstantTable.ReadInt32(252020)
        Else
            _printPass = _printPass + Support.ConstantTable.ReadInt32(252024)
        End If
    End Sub

    Private Sub ConfigurePage(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ReportStart
        ' Margins are re-read from settings through PageMarginsReader for each side rather than
        ' cached, so each setter writes to whatever object the reader returns at that moment.
        Dim settings As DataDynamics.ActiveReports.PageSettings = Support.PageSettingsGetter.Invoke(Me)
        ' The four margin values are read from the constant table. Each goes through
        ' InstanceHolder108.Apply before being set.
        Support.LeftMarginSetter.Invoke(Support.PageMarginsReader.Invoke(settings), Support.InstanceHolder108.Apply(Support.ConstantTable.ReadSingle(252028)))
        Support.RightMarginSetter.Invoke(Support.PageMarginsReader.Invoke(settings), Support.InstanceHolder108.Apply(Support.ConstantTable.ReadSingle(252032)))
        Support.TopMarginSetter.Invoke(Support.PageMarginsReader.Invoke(settings), Support.InstanceHolder108.Apply(Support.ConstantTable.ReadSingle(252036)))
        Support.BottomMarginSetter.Invoke(Support.PageMarginsReader.Invoke(settings), Support.InstanceHolder108.Apply(Support.ConstantTable.ReadSingle(252040)))
        ' A stored integer is cast straight to the PageOrientation enum, so it must be one of that
        ' enum's defined values.
        Support.PageOrientationSetter.Invoke(settings, CType(Support.ConstantTable.ReadInt32(252044), DataDynamics.ActiveReports.Document.PageOrientation))
        ' ReceiptHolder maps the active document's PaperSize to a case index. Any result other
        ' than 0, 1 or 2 leaves the paper kind as it already was.
        Select Case Support.ReceiptHolder.Invoke(Support.ReportContext.ActiveDocument.Current.PaperSize)
            Case 0
                Support.PaperKindSetter.Invoke(settings, CType(Support.ConstantTable.ReadInt32(252048), System.Drawing.Printing.PaperKind))
            Case 1
                Support.PaperKindSetter.Invoke(settings, CType(Support.ConstantTable.ReadInt32(252052), System.Drawing.Printing.PaperKind))
            Case 2
                Support.PaperKindSetter.Invoke(settings, CType(Support.ConstantTable.ReadInt32(252056), System.Drawing.Printing.PaperKind))
                ' Only this case also sets an explicit height and width, after the kind, each
                ' passed through Apply like the margins.
                Support.PaperHeightSetter.Invoke(settings, Support.InstanceHolder108.Apply(Support.ConstantTable.ReadSingle(252060)))
                Support.PaperWidthSetter.Invoke(settings, Support.InstanceHolder108.Apply(Support.ConstantTable.ReadSingle(252064)))
        End Select
        settings = Support.PageSettingsHolder.PageSettings
        ' All 33 numbered text fields are set to empty text on every report start, which
        ' ActiveReports raises before the first FetchData.
        Support.ProtectedSelfHolder040.Invoke(txtField01, "")
        Support.ProtectedSelfHolder040.Invoke(txtField02, "")
        Support.ProtectedSelfHolder040.Invoke(txtField03, "")
        Support.ProtectedSelfHolder040.Invoke(txtField04, "")
        Support.ProtectedSelfHolder040.Invoke(txtField05, "")
        Support.ProtectedSelfHolder040.Invoke(txtField06, "")
        Support.ProtectedSelfHolder040.Invoke(txtField07, "")
        Support.ProtectedSelfHolder040.Invoke(txtField08, "")
        Support.ProtectedSelfHolder040.Invoke(txtField09, "")
        Support.ProtectedSelfHolder040.Invoke(txtField10, "")
        Support.ProtectedSelfHolder040.Invoke(txtField11, "")
        Support.ProtectedSelfHolder040.Invoke(txtField12, "")
        Support.ProtectedSelfHolder040.Invoke(txtField13, "")
        Support.ProtectedSelfHolder040.Invoke(txtField14, "")
        Support.ProtectedSelfHolder040.Invoke(txtField15, "")
        Support.ProtectedSelfHolder040.Invoke(txtField16, "")
        Support.ProtectedSelfHolder040.Invoke(txtField17, "")
        Support.ProtectedSelfHolder040.Invoke(txtField18, "")
        Support.ProtectedSelfHolder040.Invoke(txtField19, "")
        Support.ProtectedSelfHolder040.Invoke(txtField20, "")
        Support.ProtectedSelfHolder040.Invoke(txtField21, "")
        Support.ProtectedSelfHolder040.Invoke(txtField22, "")
        Support.ProtectedSelfHolder040.Invoke(txtField23, "")
        Support.ProtectedSelfHolder040.Invoke(txtField24, "")
        Support.ProtectedSelfHolder040.Invoke(txtField25, "")
        Support.ProtectedSelfHolder040.Invoke(txtField26, "")
        Support.ProtectedSelfHolder040.Invoke(txtField27, "")
        Support.ProtectedSelfHolder040.Invoke(txtField28, "")
        Support.ProtectedSelfHolder040.Invoke(txtField29, "")
        Support.ProtectedSelfHolder040.Invoke(txtField30, "")
        Support.ProtectedSelfHolder040.Invoke(txtField31, "")
        Support.ProtectedSelfHolder040.Invoke(txtField32, "")
        Support.ProtectedSelfHolder040.Invoke(txtField33, "")
        ' The notice label takes entry 232 of StringTable2 through the same call that blanks the
        ' fields.
        Support.ProtectedSelfHolder040.Invoke(lblNotice, Support.StringTable2.GetString(232))
        ' The caption goes through Holder045 and then SpaceTrimmer before being written, using
        ' TextSetter rather than the call used for the other fields.
        Support.TextSetter.Invoke(txtCaption, Support.SpaceTrimmer.Invoke(Support.Holder045.Invoke(Support.ReportContext.ActiveDocument.Current.Caption)))
    End Sub

End Class
