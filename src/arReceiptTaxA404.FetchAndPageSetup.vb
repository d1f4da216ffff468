' Drives a report that stops after a counted number of fetches and sets up its page when the
' report starts. Each FetchData event adds a step read from the table to _pageIndex, then sets the
' end-of-data flag on the fetch arguments by comparing _pageIndex with _rowLimit. At ReportStart,
' one handler either resets or advances _reportCode. Another applies margins, orientation and
' paper size from table values and from the active document's page format, then clears thirty-four
' fields and fills the caption and value labels. The three handlers share state only through the
' fields _pageIndex, _rowLimit and _reportCode.
Partial Public Class arReceiptTaxA404
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region "ActiveReport Designer generated code"
	''' <summary>
	''' Designer-declared controls, declared WithEvents so that methods can bind to their events
	''' with Handles clauses.
	''' </summary>
	Private WithEvents Label43 As DataDynamics.ActiveReports.Label
	Private WithEvents Label44 As DataDynamics.ActiveReports.Label
	Private WithEvents Label33 As DataDynamics.ActiveReports.Label
	Private WithEvents Shape4 As DataDynamics.ActiveReports.Shape
	Private WithEvents Label20 As DataDynamics.ActiveReports.Label
#End Region

    Private Sub OnFetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        ' The increment happens before the test. If the table step were 1, _pageIndex started at 0
        ' and _rowLimit were 3, the fourth call would be the first where _pageIndex exceeds the
        ' limit.
        _pageIndex = _pageIndex + Support.ConstantTable.ReadInt32(256420)
        ' The test is strictly greater, so a _pageIndex equal to _rowLimit still takes the Else
        ' branch. Each branch turns its table integer into a Boolean by testing it for nonzero
        ' before passing it to FetchEofSetter.
        If _pageIndex > _rowLimit Then
            Support.FetchEofSetter.Invoke(eArgs, Support.ConstantTable.ReadInt32(256424) <> 0)
        Else
            Support.FetchEofSetter.Invoke(eArgs, Support.ConstantTable.ReadInt32(256428) <> 0)
        End If
    End Sub

    Private Sub AdvanceReportCode(ByVal sender As Object, ByVal eArgs As System.EventArgs) Handles Me.ReportStart

        ' The comparison is first turned into 1 or 0 and then matched against a table integer.
        ' Which branch runs therefore depends on that table value as well as on whether
        ' _reportCode is below the threshold.
        If If(_reportCode < Support.ConstantTable.ReadInt32(256432), 1, 0) = Support.ConstantTable.ReadInt32(256436) Then
            ' Replaces _reportCode outright, so its earlier value is discarded.
            _reportCode = Support.ConstantTable.ReadInt32(256440)
        Else
            ' Otherwise _reportCode grows by a table step on each report start.
            _reportCode = _reportCode + Support.ConstantTable.ReadInt32(256444)
        End If

    End Sub

    Private Sub ConfigurePage(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        ' The settings object is read once and passed to every setter below, so the margin,
        ' orientation and paper changes all apply to this one instance.
        Dim objPageSettings As DataDynamics.ActiveReports.PageSettings = Support.PageSettingsGetter.Invoke(Me)

        ' All four values on this settings object go through Scale.
        Support.LeftMarginSetter.Invoke(Support.PageMarginsReader.Invoke(objPageSettings), Support.InstanceHolder108.Scale(Support.ConstantTable.ReadSingle(256448)))
        Support.RightMarginSetter.Invoke(Support.PageMarginsReader.Invoke(objPageSettings), Support.InstanceHolder108.Scale(Support.ConstantTable.ReadSingle(256452)))
        Support.TopMarginSetter.Invoke(Support.PageMarginsReader.Invoke(objPageSettings), Support.InstanceHolder108.Scale(Support.ConstantTable.ReadSingle(256456)))
        Support.BottomMarginSetter.Invoke(Support.PageMarginsReader.Invoke(objPageSettings), Support.InstanceHolder108.Scale(Support.ConstantTable.ReadSingle(256460)))
        Support.PageOrientationSetter.Invoke(objPageSettings, CType(Support.ConstantTable.ReadInt32(256464), DataDynamics.ActiveReports.Document.PageOrientation))

        ' Only format values 0, 1 and 2 set a paper kind. Any other value leaves the paper kind
        ' and size as they were.
        Select Case Support.ReceiptHolder.Invoke(Support.ReportContext.ActiveDocument.Current.PageFormat)
            Case 0
                Support.PaperKindSetter.Invoke(objPageSettings, CType(Support.ConstantTable.ReadInt32(256468), System.Drawing.Printing.PaperKind))
            Case 1
                Support.PaperKindSetter.Invoke(objPageSettings, CType(Support.ConstantTable.ReadInt32(256472), System.Drawing.Printing.PaperKind))
            Case 2
                ' Only this case also sets an explicit paper height and width, each passed through
                ' Scale like the margins.
                Support.PaperKindSetter.Invoke(objPageSettings, CType(Support.ConstantTable.ReadInt32(256476), System.Drawing.Printing.PaperKind))
                Support.PaperHeightSetter.Invoke(objPageSettings, Support.InstanceHolder108.Scale(Support.ConstantTable.ReadSingle(256480)))
                Support.PaperWidthSetter.Invoke(objPageSettings, Support.InstanceHolder108.Scale(Support.ConstantTable.ReadSingle(256484)))
        End Select

        objPageSettings = Support.PageSettingsHolder.PageSettings

        ' Each of the thirty-four fields is given an empty string through the same call used for
        ' CaptionLabel below.
        Support.ProtectedSelfHolder040.Invoke(Me.Field01, "")
        Support.ProtectedSelfHolder040.Invoke(Me.Field02, "")
        Support.ProtectedSelfHolder040.Invoke(Me.Field03, "")
        Support.ProtectedSelfHolder040.Invoke(Me.Field04, "")
        Support.ProtectedSelfHolder040.Invoke(Me.Field05, "")
        Support.ProtectedSelfHolder040.Invoke(Me.Field06, "")
        Support.ProtectedSelfHolder040.Invoke(Me.Field07, "")
        Support.ProtectedSelfHolder040.Invoke(Me.Field08, "")
        Support.ProtectedSelfHolder040.Invoke(Me.Field09, "")
        Support.ProtectedSelfHolder040.Invoke(Me.Field10, "")
        Support.ProtectedSelfHolder040.Invoke(Me.Field11, "")
        Support.ProtectedSelfHolder040.Invoke(Me.Field12, "")
        Support.ProtectedSelfHolder040.Invoke(Me.Field13, "")
        Support.ProtectedSelfHolder040.Invoke(Me.Field14, "")
        Support.ProtectedSelfHolder040.Invoke(Me.Field15, "")
        Support.ProtectedSelfHolder040.Invoke(Me.Field16, "")
        Support.ProtectedSelfHolder040.Invoke(Me.Field17, "")
        Support.ProtectedSelfHolder040.Invoke(Me.Field18, "")
        Support.ProtectedSelfHolder040.Invoke(Me.Field19, "")
        Support.ProtectedSelfHolder040.Invoke(Me.Field20, "")
        Support.ProtectedSelfHolder040.Invoke(Me.Field21, "")
        Support.ProtectedSelfHolder040.Invoke(Me.Field22, "")
        Support.ProtectedSelfHolder040.Invoke(Me.Field23, "")
        Support.ProtectedSelfHolder040.Invoke(Me.Field24, "")
        Support.ProtectedSelfHolder040.Invoke(Me.Field25, "")
        Support.ProtectedSelfHolder040.Invoke(Me.Field26, "")
        Support.ProtectedSelfHolder040.Invoke(Me.Field27, "")
        Support.ProtectedSelfHolder040.Invoke(Me.Field28, "")
        Support.ProtectedSelfHolder040.Invoke(Me.Field29, "")
        Support.ProtectedSelfHolder040.Invoke(Me.Field30, "")
        Support.ProtectedSelfHolder040.Invoke(Me.Field31, "")
        Support.ProtectedSelfHolder040.Invoke(Me.Field32, "")
        Support.ProtectedSelfHolder040.Invoke(Me.Field33, "")
        Support.ProtectedSelfHolder040.Invoke(Me.Field34, "")
        ' CaptionLabel receives a string-table entry through ProtectedSelfHolder040. ValueLabel is
        ' set instead with TextSetter, after Holder045 and then SpaceTrimmer process the current
        ' document's Caption.
        Support.ProtectedSelfHolder040.Invoke(Me.CaptionLabel, Support.StringTable2.GetString(232))
        Support.TextSetter.Invoke(Me.ValueLabel, Support.SpaceTrimmer.Invoke(Support.Holder045.Invoke(Support.ReportContext.ActiveDocument.Current.Caption)))
    End Sub

End Class
