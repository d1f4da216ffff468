' Drives a receipt report's record loop and page layout through ActiveReports events. FetchData
' advances the _currentPage counter on every fetch and picks the end-of-data flag by whether that
' counter has passed _instanceKey. PageStart updates _parityState once per page. ReportStart sets
' margins, orientation and paper size, blanks the report's text boxes and then fills the caption
' and value fields. The report engine raises these handlers itself, with ReportStart coming before
' any fetch or page start.
Imports System.Drawing.Printing
Imports Support

Partial Public Class arReceiptA409
	Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents Line11 As DataDynamics.ActiveReports.Line

    Private Sub FetchData(ByVal sender As Object, ByVal e As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData
        ' The counter persists across fetches, so the number of rows delivered depends on this
        ' stored step and on _instanceKey.
        _currentPage += ResourceReader.ReadInt32(215288)
        If _currentPage > _instanceKey Then
            ' Both branches read their flag from a stored integer compared with zero, so the
            ' stored values decide which side ends the data.
            FetchEofSetter.Invoke(e, ResourceReader.ReadInt32(215292) <> 0)
        Else
            FetchEofSetter.Invoke(e, ResourceReader.ReadInt32(215296) <> 0)
        End If
    End Sub

    Private Sub ToggleParity(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.PageStart
        ' The inner If reduces the threshold test to 1 or 0, and that result is compared with a
        ' stored integer to choose between resetting and advancing.
        If If(_parityState < ResourceReader.ReadInt32(215300), 1, 0) = ResourceReader.ReadInt32(215304) Then
            _parityState = ResourceReader.ReadInt32(215308)
        Else
            _parityState += ResourceReader.ReadInt32(215312)
        End If
    End Sub

    ''' <summary>
    ''' ReportStart runs before layout, so every page uses the settings made here.
    ''' </summary>
    Private Sub ConfigurePage(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Dim ps As DataDynamics.ActiveReports.PageSettings = PageSettingsGetter.Invoke(Me)
        ' Each margin re-reads the margins object from the page settings and passes its stored
        ' value through InstanceHolder108.Scale before assigning it.
        LeftMarginSetter.Invoke(PageMarginsReader.Invoke(ps), InstanceHolder108.Scale(ResourceReader.ReadSingle(215316)))
        RightMarginSetter.Invoke(PageMarginsReader.Invoke(ps), InstanceHolder108.Scale(ResourceReader.ReadSingle(215320)))
        TopMarginSetter.Invoke(PageMarginsReader.Invoke(ps), InstanceHolder108.Scale(ResourceReader.ReadSingle(215324)))
        BottomMarginSetter.Invoke(PageMarginsReader.Invoke(ps), InstanceHolder108.Scale(ResourceReader.ReadSingle(215328)))
        Support.PageOrientationSetter.Invoke(ps, CType(ResourceReader.ReadInt32(215332), DataDynamics.ActiveReports.Document.PageOrientation))

        ' Only results 0, 1 and 2 change the paper; any other result keeps the paper kind already
        ' in the settings.
        Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.Current.PaperOption)
            Case 0
                PaperKindSetter.Invoke(ps, CType(ResourceReader.ReadInt32(215336), PaperKind))
            Case 1
                PaperKindSetter.Invoke(ps, CType(ResourceReader.ReadInt32(215340), PaperKind))
            Case 2
                PaperKindSetter.Invoke(ps, CType(ResourceReader.ReadInt32(215344), PaperKind))
                ' Height and width are assigned only after the case 2 paper kind has been set.
                PaperHeightSetter.Invoke(ps, InstanceHolder108.Scale(ResourceReader.ReadSingle(215348)))
                PaperWidthSetter.Invoke(ps, InstanceHolder108.Scale(ResourceReader.ReadSingle(215352)))
        End Select

        ps = PageSettingsHolder.PageSettings

        ' Each of the 33 numbered boxes gets the same blank text before any data is fetched.
        ProtectedSelfHolder040.Invoke(TextBox01, "")
        ProtectedSelfHolder040.Invoke(TextBox02, "")
        ProtectedSelfHolder040.Invoke(TextBox03, "")
        ProtectedSelfHolder040.Invoke(TextBox04, "")
        ProtectedSelfHolder040.Invoke(TextBox05, "")
        ProtectedSelfHolder040.Invoke(TextBox06, "")
        ProtectedSelfHolder040.Invoke(TextBox07, "")
        ProtectedSelfHolder040.Invoke(TextBox08, "")
        ProtectedSelfHolder040.Invoke(TextBox09, "")
        ProtectedSelfHolder040.Invoke(TextBox10, "")
        ProtectedSelfHolder040.Invoke(TextBox11, "")
        ProtectedSelfHolder040.Invoke(TextBox12, "")
        ProtectedSelfHolder040.Invoke(TextBox13, "")
        ProtectedSelfHolder040.Invoke(TextBox14, "")
        ProtectedSelfHolder040.Invoke(TextBox15, "")
        ProtectedSelfHolder040.Invoke(TextBox16, "")
        ProtectedSelfHolder040.Invoke(TextBox17, "")
        ProtectedSelfHolder040.Invoke(TextBox18, "")
        ProtectedSelfHolder040.Invoke(TextBox19, "")
        ProtectedSelfHolder040.Invoke(TextBox20, "")
        ProtectedSelfHolder040.Invoke(TextBox21, "")
        ProtectedSelfHolder040.Invoke(TextBox22, "")
        ProtectedSelfHolder040.Invoke(TextBox23, "")
        ProtectedSelfHolder040.Invoke(TextBox24, "")
        ProtectedSelfHolder040.Invoke(TextBox25, "")
        ProtectedSelfHolder040.Invoke(TextBox26, "")
        ProtectedSelfHolder040.Invoke(TextBox27, "")
        ProtectedSelfHolder040.Invoke(TextBox28, "")
        ProtectedSelfHolder040.Invoke(TextBox29, "")
        ProtectedSelfHolder040.Invoke(TextBox30, "")
        ProtectedSelfHolder040.Invoke(TextBox31, "")
        ProtectedSelfHolder040.Invoke(TextBox32, "")
        ProtectedSelfHolder040.Invoke(TextBox33, "")
        ProtectedSelfHolder040.Invoke(TextBoxCaption, StringTable2.GetString(232))
        ' The current document's caption value goes through Holder045 and then SpaceTrimmer, and
        ' TextSetter writes the result.
        TextSetter.Invoke(TextBoxValue, SpaceTrimmer.Invoke(Holder045.Invoke(ReportContext.ActiveDocument.Current.CaptionValue)))
    End Sub
End Class
