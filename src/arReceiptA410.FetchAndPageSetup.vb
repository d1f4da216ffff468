' Lays out a receipt report with ActiveReports and drives its record loop from three event
' handlers. ReportStart runs once before any data is fetched: it sets the margins, orientation and
' paper from stored values and the active document's receipt page size, then primes the text
' boxes. FetchData then advances _currentRow on each call and sets the end-of-data flag by
' comparing it with _layoutId, so the number of detail passes depends on those two fields rather
' than on a data source. PageStart moves the shared _recordIndex on each new page.
Partial Public Class arReceiptA410
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents PrimaryLabel As DataDynamics.ActiveReports.Label
    Private WithEvents SecondaryLabel As DataDynamics.ActiveReports.Label
    Private WithEvents NetTotalBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents SpecialDiscountBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents DividerLine As DataDynamics.ActiveReports.Line

    ''' <summary>
    ''' Shared, so one value serves every instance of this report and carries over from one run to
    ''' the next instead of starting afresh with each report.
    ''' </summary>
    Private Shared _recordIndex As Integer

    ''' <summary>
    ''' Each call moves _currentRow forward by a stored step before testing it, so the test always
    ''' sees the advanced value. The end-of-data flag is the truth of one of two stored integers
    ''' being nonzero, chosen by whether the row has passed _layoutId.
    ''' </summary>
    Private Sub HandleFetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        _currentRow = _currentRow + Support.ResourceReader.ReadInt32(219536)
        If _currentRow > _layoutId Then
            Support.FetchEofSetter.Invoke(eArgs, Support.ResourceReader.ReadInt32(219540) <> 0)
        Else
            Support.FetchEofSetter.Invoke(eArgs, Support.ResourceReader.ReadInt32(219544) <> 0)
        End If

    End Sub
    Private Sub AdvanceRecordIndex(ByVal sender As Object, ByVal e As EventArgs) Handles Me.PageStart
        ' The bounds test is turned into 1 or 0 and compared with a stored integer. On a match the
        ' index is reset to a stored value; otherwise it grows by a stored step.
        If If(_recordIndex < Support.ResourceReader.ReadInt32(219548), 1, 0) = Support.ResourceReader.ReadInt32(219552) Then
            _recordIndex = Support.ResourceReader.ReadInt32(219556)
        Else
            _recordIndex += Support.ResourceReader.ReadInt32(219560)
        End If
    End Sub

    ''' <summary>
    ''' Runs once, before FetchData, so the page setup is in place before anything is laid out.
    ''' </summary>
    Private Sub ApplyPageSetup(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ReportStart
        Dim x As DataDynamics.ActiveReports.PageSettings
        x = Support.PageSettingsGetter.Invoke(Me)
        ' Each margin is read as a single-precision value and passed through ToReportUnits before
        ' it is applied to the page margins.
        Support.LeftMarginSetter.Invoke(Support.PageMarginsReader.Invoke(x), Support.InstanceHolder108.ToReportUnits(Support.ResourceReader.ReadSingle(219564)))
        Support.RightMarginSetter.Invoke(Support.PageMarginsReader.Invoke(x), Support.InstanceHolder108.ToReportUnits(Support.ResourceReader.ReadSingle(219568)))
        Support.TopMarginSetter.Invoke(Support.PageMarginsReader.Invoke(x), Support.InstanceHolder108.ToReportUnits(Support.ResourceReader.ReadSingle(219572)))
        Support.BottomMarginSetter.Invoke(Support.PageMarginsReader.Invoke(x), Support.InstanceHolder108.ToReportUnits(Support.ResourceReader.ReadSingle(219576)))
        Support.PageOrientationSetter.Invoke(x, CType(Support.ResourceReader.ReadInt32(219580), DataDynamics.ActiveReports.Document.PageOrientation))
        ' Only the results 0, 1 and 2 set the paper kind. Any other result leaves the page's
        ' existing paper settings unchanged.
        Select Case Support.ReceiptHolder.Invoke(Support.ReportContext.ActiveDocument.Settings.ReceiptPageSize)
            Case 0
                Support.PaperKindSetter.Invoke(x, CType(Support.ResourceReader.ReadInt32(219584), System.Drawing.Printing.PaperKind))
            Case 1
                Support.PaperKindSetter.Invoke(x, CType(Support.ResourceReader.ReadInt32(219588), System.Drawing.Printing.PaperKind))
            Case 2
                Support.PaperKindSetter.Invoke(x, CType(Support.ResourceReader.ReadInt32(219592), System.Drawing.Printing.PaperKind))
                ' Only this case also sets an explicit height and width, each converted the same
                ' way as the margins.
                Support.PaperHeightSetter.Invoke(x, Support.InstanceHolder108.ToReportUnits(Support.ResourceReader.ReadSingle(219596)))
                Support.PaperWidthSetter.Invoke(x, Support.InstanceHolder108.ToReportUnits(Support.ResourceReader.ReadSingle(219600)))
        End Select
        x = Support.PageSettingsHolder.PageSettings

        ' Every text box from here down to FieldBox31 gets the same call with an empty string. The
        ' order of these calls does not matter, because each one touches a different box.
        Support.ProtectedSelfHolder040.Invoke(Me.FieldBox01, "")
        Support.ProtectedSelfHolder040.Invoke(Me.FieldBox02, "")
        Support.ProtectedSelfHolder040.Invoke(Me.SpecialDiscountBox, "")
        Support.ProtectedSelfHolder040.Invoke(Me.FieldBox03, "")
        Support.ProtectedSelfHolder040.Invoke(Me.FieldBox04, "")
        Support.ProtectedSelfHolder040.Invoke(Me.NetTotalBox, "")
        Support.ProtectedSelfHolder040.Invoke(Me.FieldBox05, "")
        Support.ProtectedSelfHolder040.Invoke(Me.FieldBox06, "")
        Support.ProtectedSelfHolder040.Invoke(Me.FieldBox07, "")
        Support.ProtectedSelfHolder040.Invoke(Me.FieldBox08, "")
        Support.ProtectedSelfHolder040.Invoke(Me.FieldBox09, "")
        Support.ProtectedSelfHolder040.Invoke(Me.FieldBox10, "")
        Support.ProtectedSelfHolder040.Invoke(Me.FieldBox11, "")
        Support.ProtectedSelfHolder040.Invoke(Me.FieldBox12, "")
        Support.ProtectedSelfHolder040.Invoke(Me.FieldBox13, "")
        Support.ProtectedSelfHolder040.Invoke(Me.FieldBox14, "")
        Support.ProtectedSelfHolder040.Invoke(Me.FieldBox15, "")
        Support.ProtectedSelfHolder040.Invoke(Me.FieldBox16, "")
        Support.ProtectedSelfHolder040.Invoke(Me.FieldBox17, "")
        Support.ProtectedSelfHolder040.Invoke(Me.FieldBox18, "")
        Support.ProtectedSelfHolder040.Invoke(Me.FieldBox19, "")
        Support.ProtectedSelfHolder040.Invoke(Me.FieldBox20, "")
        Support.ProtectedSelfHolder040.Invoke(Me.FieldBox21, "")
        Support.ProtectedSelfHolder040.Invoke(Me.FieldBox22, "")
        Support.ProtectedSelfHolder040.Invoke(Me.FieldBox23, "")
        Support.ProtectedSelfHolder040.Invoke(Me.FieldBox24, "")
        Support.ProtectedSelfHolder040.Invoke(Me.FieldBox25, "")
        Support.ProtectedSelfHolder040.Invoke(Me.FieldBox26, "")
        Support.ProtectedSelfHolder040.Invoke(Me.FieldBox27, "")
        Support.ProtectedSelfHolder040.Invoke(Me.FieldBox28, "")
        Support.ProtectedSelfHolder040.Invoke(Me.FieldBox29, "")
        Support.ProtectedSelfHolder040.Invoke(Me.FieldBox30, "")
        Support.ProtectedSelfHolder040.Invoke(Me.FieldBox31, "")
        ' Unlike the boxes above, FieldBox32 gets the string stored at entry 232 of the string
        ' table.
        Support.ProtectedSelfHolder040.Invoke(Me.FieldBox32, Support.StringTable2.GetString(232))
        ' FieldBox33 goes through TextSetter instead. Its text is the active document's
        ' DisplayValue, passed through Holder045 and then trimmed of surrounding spaces.
        Support.TextSetter.Invoke(Me.FieldBox33, Support.SpaceTrimmer.Invoke(Support.Holder045.Invoke(Support.ReportContext.ActiveDocument.Settings.DisplayValue)))
    End Sub
End Class
