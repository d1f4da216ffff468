' Drives an ActiveReports receipt through its own events: it limits how many detail rows are
' fetched, adjusts a seed counter when the report starts, and sets up page margins, orientation,
' paper size and fixed control text. The FetchData handler advances _detailRowIndex on each fetch
' and signals end of data by comparing it with _pageLimit, so those two fields together decide the
' row count. Two separate handlers run on ReportStart: one updates _reportSeed, and the other
' applies page settings built from stored numbers, the active document's paper format and its
' company name. Numeric settings are read from Support.ResourceReader at fixed offsets rather than
' written in the code.
Partial Public Class arReceiptA404
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents Label45 As DataDynamics.ActiveReports.Label
    Private WithEvents Label43 As DataDynamics.ActiveReports.Label
    Private WithEvents Label44 As DataDynamics.ActiveReports.Label
    Private WithEvents Label33 As DataDynamics.ActiveReports.Label
    Private WithEvents Shape4 As DataDynamics.ActiveReports.Shape
    Private WithEvents Label20 As DataDynamics.ActiveReports.Label

    Private Sub OnFetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        ' Each fetch advances the row index by a stored step. The index is a field, not a local,
        ' so its value carries over between fetches and nothing in this handler resets it.
        _detailRowIndex = _detailRowIndex + Support.ResourceReader.ReadInt32(197792)
        ' The comparison is strictly greater, so an index equal to _pageLimit takes the else
        ' branch. Each branch turns a stored integer into a boolean (nonzero is True) for the EOF
        ' setter, so those stored values decide which side ends the data.
        If _detailRowIndex > _pageLimit Then
            Support.FetchEofSetter.Invoke(eArgs, Support.ResourceReader.ReadInt32(197796) <> 0)
        Else
            Support.FetchEofSetter.Invoke(eArgs, Support.ResourceReader.ReadInt32(197800) <> 0)
        End If
    End Sub

    Private Sub OnReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        ' The comparison result becomes 1 or 0 and is matched against a stored integer. Whether a
        ' seed below the threshold is reset or advanced therefore depends on both stored values.
        If If(_reportSeed < Support.ResourceReader.ReadInt32(197804), 1, 0) = Support.ResourceReader.ReadInt32(197808) Then
            _reportSeed = Support.ResourceReader.ReadInt32(197812)
        Else
            _reportSeed = _reportSeed + Support.ResourceReader.ReadInt32(197816)
        End If
    End Sub

    Private Sub ApplyPrintSettings(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Dim rptPageSettings As DataDynamics.ActiveReports.PageSettings = Support.PageSettingsGetter.Invoke(Me)

        ' For each margin, the margins object is fetched again from the page settings, and a
        ' stored single is passed through ConvertUnits before it is assigned.
        Support.LeftMarginSetter.Invoke(Support.PageMarginsReader.Invoke(rptPageSettings), Support.InstanceHolder108.ConvertUnits(Support.ResourceReader.ReadSingle(197820)))
        Support.RightMarginSetter.Invoke(Support.PageMarginsReader.Invoke(rptPageSettings), Support.InstanceHolder108.ConvertUnits(Support.ResourceReader.ReadSingle(197824)))
        Support.TopMarginSetter.Invoke(Support.PageMarginsReader.Invoke(rptPageSettings), Support.InstanceHolder108.ConvertUnits(Support.ResourceReader.ReadSingle(197828)))
        Support.BottomMarginSetter.Invoke(Support.PageMarginsReader.Invoke(rptPageSettings), Support.InstanceHolder108.ConvertUnits(Support.ResourceReader.ReadSingle(197832)))
        ' The stored integer is cast straight to PageOrientation, and CType does not reject values
        ' outside the enum.
        Support.PageOrientationSetter.Invoke(rptPageSettings, CType(Support.ResourceReader.ReadInt32(197836), DataDynamics.ActiveReports.Document.PageOrientation))

        ' Only format codes 0, 1 and 2 change the paper, and any other code leaves the paper kind
        ' as it was. Case 2 also sets an explicit height and width, both converted like the
        ' margins.
        Select Case Support.ReceiptHolder.Invoke(Support.ReportContext.ActiveDocument.Current.PaperFormat)
            Case 0
                Support.PaperKindSetter.Invoke(rptPageSettings, CType(Support.ResourceReader.ReadInt32(197840), System.Drawing.Printing.PaperKind))
            Case 1
                Support.PaperKindSetter.Invoke(rptPageSettings, CType(Support.ResourceReader.ReadInt32(197844), System.Drawing.Printing.PaperKind))
            Case 2
                Support.PaperKindSetter.Invoke(rptPageSettings, CType(Support.ResourceReader.ReadInt32(197848), System.Drawing.Printing.PaperKind))
                Support.PaperHeightSetter.Invoke(rptPageSettings, Support.InstanceHolder108.ConvertUnits(Support.ResourceReader.ReadSingle(197852)))
                Support.PaperWidthSetter.Invoke(rptPageSettings, Support.InstanceHolder108.ConvertUnits(Support.ResourceReader.ReadSingle(197856)))
        End Select

        rptPageSettings = Support.PageSettingsHolder.PageSettings

        ' The same helper gets the same argument for every control from Field1 through Field34.
        ' After that, TitleLabel gets string-table entry 232 through the same helper.
        Support.ProtectedSelfHolder040.Invoke(Field1, "")
        Support.ProtectedSelfHolder040.Invoke(Field2, "")
        Support.ProtectedSelfHolder040.Invoke(Field3, "")
        Support.ProtectedSelfHolder040.Invoke(Field4, "")
        Support.ProtectedSelfHolder040.Invoke(Field5, "")
        Support.ProtectedSelfHolder040.Invoke(Field6, "")
        Support.ProtectedSelfHolder040.Invoke(Field7, "")
        Support.ProtectedSelfHolder040.Invoke(Field8, "")
        Support.ProtectedSelfHolder040.Invoke(Field9, "")
        Support.ProtectedSelfHolder040.Invoke(Field10, "")
        Support.ProtectedSelfHolder040.Invoke(Field11, "")
        Support.ProtectedSelfHolder040.Invoke(Field12, "")
        Support.ProtectedSelfHolder040.Invoke(Field13, "")
        Support.ProtectedSelfHolder040.Invoke(Field14, "")
        Support.ProtectedSelfHolder040.Invoke(Field15, "")
        Support.ProtectedSelfHolder040.Invoke(Field16, "")
        Support.ProtectedSelfHolder040.Invoke(Field17, "")
        Support.ProtectedSelfHolder040.Invoke(Field18, "")
        Support.ProtectedSelfHolder040.Invoke(Field19, "")
        Support.ProtectedSelfHolder040.Invoke(Field20, "")
        Support.ProtectedSelfHolder040.Invoke(Field21, "")
        Support.ProtectedSelfHolder040.Invoke(Field22, "")
        Support.ProtectedSelfHolder040.Invoke(Field23, "")
        Support.ProtectedSelfHolder040.Invoke(Field24, "")
        Support.ProtectedSelfHolder040.Invoke(Field25, "")
        Support.ProtectedSelfHolder040.Invoke(Field26, "")
        Support.ProtectedSelfHolder040.Invoke(Field27, "")
        Support.ProtectedSelfHolder040.Invoke(Field28, "")
        Support.ProtectedSelfHolder040.Invoke(Field29, "")
        Support.ProtectedSelfHolder040.Invoke(Field30, "")
        Support.ProtectedSelfHolder040.Invoke(Field31, "")
        Support.ProtectedSelfHolder040.Invoke(Field32, "")
        Support.ProtectedSelfHolder040.Invoke(Field33, "")
        Support.ProtectedSelfHolder040.Invoke(Field34, "")
        Support.ProtectedSelfHolder040.Invoke(TitleLabel, Support.StringTable2.GetString(232))
        ' The company name is passed through Holder045 and then SpaceTrimmer before it becomes the
        ' CompanyLabel text.
        Support.TextSetter.Invoke(CompanyLabel, Support.SpaceTrimmer.Invoke(Support.Holder045.Invoke(Support.ReportContext.ActiveDocument.Current.CompanyName)))
    End Sub

End Class
