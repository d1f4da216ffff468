' Fills the controls of a report detail section each time it formats, taking company data from
' RecordStore.Product, options from ReportContext.ActiveDocument's frmConfiguracion, and the
' receipt number and date from its frmRecibo. FormatDetail first sets a label and picks one of
' three image sources for picture01. It then builds the company line, a contact string, and an
' address text that ends with that contact string. Last, it sets the footer, number, concept, date
' and hidden fields. Most text, sizes, indices and flags come from StringTable2 and ResourceReader
' by key, so the branch taken often depends on stored values rather than on literals visible here.
' Only local variables are used, so nothing carries over between calls except what is written into
' the controls.
Option Strict Off
Option Explicit On

Imports DataDynamics.ActiveReports
Imports Support
Partial Public Class arCashReceiptTaxA5
    Inherits DataDynamics.ActiveReports.ActiveReport

    Friend WithEvents label102 As DataDynamics.ActiveReports.Label
    Friend WithEvents label122 As DataDynamics.ActiveReports.Label
    Friend WithEvents label142 As DataDynamics.ActiveReports.Label
    Friend WithEvents label162 As DataDynamics.ActiveReports.Label
    Friend WithEvents label222 As DataDynamics.ActiveReports.Label
    Friend WithEvents label242 As DataDynamics.ActiveReports.Label

    ''' <summary>
    ''' FormatDetail writes to these controls. ctlOculto1 and ctlOculto2 are typed as the base
    ''' ARControl, so without a cast only members common to all ActiveReports controls are reachable
    ''' on them.
    ''' </summary>
    Friend WithEvents lblEmpresa As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTitulo As DataDynamics.ActiveReports.Label
    Friend WithEvents lblConcepto As DataDynamics.ActiveReports.Label
    Friend WithEvents txtEmpresa As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDireccion As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCabecera As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPie As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumero As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtConcepto1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtConcepto2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtConcepto3 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtConcepto4 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFecha As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtOculto As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ctlOculto1 As DataDynamics.ActiveReports.ARControl
    Friend WithEvents ctlOculto2 As DataDynamics.ActiveReports.ARControl

    ''' <summary>
    ''' The Handles clause binds this to DetailSection.Format, so ActiveReports calls it each time
    ''' the detail section is formatted. Every call rewrites the same controls from the current
    ''' RecordStore.Product and form state.
    ''' </summary>
    Private Sub FormatDetail(ByVal sender As Object, ByVal e As System.EventArgs) Handles DetailSection.Format

        TextSetter.Apply(lblEmpresa, StringTable2.GetString(295577))
        ' FontFactory builds the font from a table string plus a Single and an Int32 read by key,
        ' so this label's font is set entirely by stored data.
        Holder0452.Apply(lblEmpresa, FontFactory.Invoke(StringTable2.GetString(295511), ResourceReader.ReadSingle(157344), ResourceReader.ReadInt32(157348)))
        TextSetter.Apply(lblTitulo, StringTable2.GetString(295646))

        Dim strContacto As String
        Dim arrPartes As String()
        ' blnExiste holds SlotHolder115's result for the value DayHolder forms from
        ' DatabaseModule.MessageText and the product's LogoFile. The same combined value is built
        ' again when the logo is loaded, so both expressions must be changed together.
        Dim blnExiste As Boolean = SlotHolder115.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, RecordStore.Product.LogoFile))
        Dim blnCondicion As Boolean

        ' Three image sources are tried in order. The product's LogoFile is used only when
        ' blnExiste is true and chkMostrarLogo is checked. Next comes the file named by table
        ' string 295691 when SlotHolder115 accepts it. Otherwise the shared
        ' LogoImageHolder.LogoImage is used.
        If blnExiste Then
            ' ReportContext.ActiveDocument and its frmConfiguracion are dereferenced without a
            ' check, so both must be set whenever the report formats. The checkbox is read live,
            ' so toggling it affects the next formatting pass.
            blnCondicion = BoolConverter.Apply(ReportContext.ActiveDocument.frmConfiguracion.chkMostrarLogo)
            If blnCondicion Then
                InstanceHolder113.Apply(picture01, SelfHolder013.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, RecordStore.Product.LogoFile)))
                Holder009.Apply(picture01, ResourceReader.ReadInt32(157352) <> 0)
                ' Only the product-logo path applies PictureZoomSetter; the fallback paths call
                ' RouteHolder instead, and each path reads its own stored flag for Holder009.
                PictureZoomSetter.Invoke(picture01)
            Else
                blnCondicion = SlotHolder115.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, StringTable2.GetString(295691)))
                If blnCondicion Then
                    InstanceHolder113.Apply(picture01, SelfHolder013.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                    Holder009.Apply(picture01, ResourceReader.ReadInt32(157356) <> 0)
                    RouteHolder.Apply(picture01)
                Else
                    InstanceHolder113.Apply(picture01, LogoImageHolder.LogoImage)
                    Holder009.Apply(picture01, ResourceReader.ReadInt32(157360) <> 0)
                    RouteHolder.Apply(picture01)
                End If
                ' On every path except the product-logo one, these four text boxes get a value
                ' that InstanceHolder108 builds from a stored Single. When the product logo is
                ' shown, these calls are skipped and the boxes keep their current values.
                InstanceHolder126.Apply(txtEmpresa, InstanceHolder108.Invoke(ResourceReader.ReadSingle(157364)))
                InstanceHolder126.Apply(txtDireccion, InstanceHolder108.Invoke(ResourceReader.ReadSingle(157368)))
                InstanceHolder126.Apply(txtCabecera, InstanceHolder108.Invoke(ResourceReader.ReadSingle(157372)))
                InstanceHolder126.Apply(txtPie, InstanceHolder108.Invoke(ResourceReader.ReadSingle(157376)))
            End If
        Else
            blnCondicion = SlotHolder115.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, StringTable2.GetString(295691)))
            If blnCondicion Then
                InstanceHolder113.Apply(picture01, SelfHolder013.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                Holder009.Apply(picture01, ResourceReader.ReadInt32(157380) <> 0)
                RouteHolder.Apply(picture01)
            Else
                InstanceHolder113.Apply(picture01, LogoImageHolder.LogoImage)
                Holder009.Apply(picture01, ResourceReader.ReadInt32(157384) <> 0)
                RouteHolder.Apply(picture01)
            End If
            ' These are the same four assignments as in the inner fallback but with their own
            ' keys, so the outer and inner fallbacks can give the boxes different values.
            InstanceHolder126.Apply(txtEmpresa, InstanceHolder108.Invoke(ResourceReader.ReadSingle(157388)))
            InstanceHolder126.Apply(txtDireccion, InstanceHolder108.Invoke(ResourceReader.ReadSingle(157392)))
            InstanceHolder126.Apply(txtCabecera, InstanceHolder108.Invoke(ResourceReader.ReadSingle(157396)))
            InstanceHolder126.Apply(txtPie, InstanceHolder108.Invoke(ResourceReader.ReadSingle(157400)))
        End If

        ' The pattern If(a = b, 1, 0) = c turns a comparison into 0 or 1 and compares that with a
        ' stored integer, so c decides whether a match or a mismatch enables the branch. For
        ' example, if SlotHolder106 returns 0 and the stored b is 0, the If yields 1, and the
        ' branch runs only if c is 1.
        blnCondicion = If(SlotHolder106.Invoke(RecordStore.Product.TaxNumber, "", ResourceReader.ReadInt32(157404) <> 0) = ResourceReader.ReadInt32(157408), 1, 0) = ResourceReader.ReadInt32(157412)
        If blnCondicion Then
            ' The array size and every index come from ResourceReader, so the stored size must
            ' exceed each stored index, or the assignment throws IndexOutOfRangeException before
            ' SharedHolder031 is reached.
            arrPartes = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(157416))
            arrPartes(ResourceReader.ReadInt32(157420)) = ""
            arrPartes(ResourceReader.ReadInt32(157424)) = SelfHolder042.Invoke(RecordStore.Product.CompanyName)
            arrPartes(ResourceReader.ReadInt32(157428)) = StringTable2.GetString(344)
            arrPartes(ResourceReader.ReadInt32(157432)) = RecordStore.Product.TaxNumber
            arrPartes(ResourceReader.ReadInt32(157436)) = StringTable2.GetString(24774)
            ProtectedSelfHolder040.Apply(txtEmpresa, SharedHolder031.Invoke(arrPartes))
        Else
            ' Without the tax-number parts, the company line is only the name passed through
            ' SelfHolder042 and handed with an empty string to DayHolder.
            ProtectedSelfHolder040.Apply(txtEmpresa, DayHolder.Invoke("", SelfHolder042.Invoke(RecordStore.Product.CompanyName)))
        End If

        ' strContacto starts empty and stays empty when none of the three phone and fax conditions
        ' below holds. It is still placed as the last address part in every branch.
        strContacto = String.Empty
        ' FormatoAlternativo, compared with a stored integer, chooses between two sets of table
        ' strings. Each set has the same three cases: SharedHolder138 with Phone and Fax,
        ' DayHolder with Phone only, and DayHolder with Fax only.
        blnCondicion = If(RecordStore.Product.FormatoAlternativo, 1, 0) = ResourceReader.ReadInt32(157440)
        If blnCondicion Then
            ' VB's And does not short-circuit, so both SlotHolder106 calls run even when the Phone
            ' side is already false.
            blnExiste = If(SlotHolder106.Invoke(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(157444) <> 0) = ResourceReader.ReadInt32(157448), 1, 0) = ResourceReader.ReadInt32(157452) And _
                If(SlotHolder106.Invoke(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(157456) <> 0) = ResourceReader.ReadInt32(157460), 1, 0) = ResourceReader.ReadInt32(157464)
            If blnExiste Then
                strContacto = SharedHolder138.Invoke(StringTable2.GetString(295710), RecordStore.Product.Phone, StringTable2.GetString(295725), RecordStore.Product.Fax)
            Else
                ' The later cases mix forms: one side is wrapped in If(...,1,0) and compared with
                ' a stored integer, while the other compares SlotHolder106's result directly, so
                ' the two sides can test opposite senses. The cases are checked in order, and the
                ' first true one sets strContacto.
                blnCondicion = If(SlotHolder106.Invoke(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(157468) <> 0) = ResourceReader.ReadInt32(157472), 1, 0) = ResourceReader.ReadInt32(157476) And _
                    SlotHolder106.Invoke(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(157480) <> 0) = ResourceReader.ReadInt32(157484)
                If blnCondicion Then
                    strContacto = DayHolder.Invoke(StringTable2.GetString(295710), RecordStore.Product.Phone)
                Else
                    blnCondicion = SlotHolder106.Invoke(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(157488) <> 0) = ResourceReader.ReadInt32(157492) And _
                        If(SlotHolder106.Invoke(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(157496) <> 0) = ResourceReader.ReadInt32(157500), 1, 0) = ResourceReader.ReadInt32(157504)
                    If blnCondicion Then strContacto = DayHolder.Invoke(StringTable2.GetString(295746), RecordStore.Product.Fax)
                End If
            End If
        Else
            blnCondicion = If(SlotHolder106.Invoke(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(157508) <> 0) = ResourceReader.ReadInt32(157512), 1, 0) = ResourceReader.ReadInt32(157516) And _
                If(SlotHolder106.Invoke(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(157520) <> 0) = ResourceReader.ReadInt32(157524), 1, 0) = ResourceReader.ReadInt32(157528)
            If blnCondicion Then
                strContacto = SharedHolder138.Invoke(StringTable2.GetString(295765), RecordStore.Product.Phone, StringTable2.GetString(295780), RecordStore.Product.Fax)
            Else
                blnCondicion = If(SlotHolder106.Invoke(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(157532) <> 0) = ResourceReader.ReadInt32(157536), 1, 0) = ResourceReader.ReadInt32(157540) And _
                    SlotHolder106.Invoke(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(157544) <> 0) = ResourceReader.ReadInt32(157548)
                If blnCondicion Then
                    strContacto = DayHolder.Invoke(StringTable2.GetString(295765), RecordStore.Product.Phone)
                Else
                    blnCondicion = SlotHolder106.Invoke(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(157552) <> 0) = ResourceReader.ReadInt32(157556) And _
                        If(SlotHolder106.Invoke(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(157560) <> 0) = ResourceReader.ReadInt32(157564), 1, 0) = ResourceReader.ReadInt32(157568)
                    If blnCondicion Then strContacto = DayHolder.Invoke(StringTable2.GetString(295797), RecordStore.Product.Fax)
                End If
            End If
        End If

        ' The address is rebuilt using the same FormatoAlternativo test, read from another key. In
        ' the alternative form, a further check on the City, run through SelfHolder042 and tested
        ' against table string 109006, picks between two separator sets.
        blnCondicion = If(RecordStore.Product.FormatoAlternativo, 1, 0) = ResourceReader.ReadInt32(157572)
        If blnCondicion Then
            blnExiste = SlotHolder106.Invoke(SelfHolder042.Invoke(RecordStore.Product.City), StringTable2.GetString(109006), ResourceReader.ReadInt32(157576) <> 0) = ResourceReader.ReadInt32(157580)
            If blnExiste Then
                arrPartes = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(157584))
                arrPartes(ResourceReader.ReadInt32(157588)) = ""
                ' This variant inserts Address raw, while the other alternative variant passes it
                ' through SelfHolder042 first. PostalCode, City and Provincia go through
                ' SelfHolder042 in all three variants.
                arrPartes(ResourceReader.ReadInt32(157592)) = RecordStore.Product.Address
                arrPartes(ResourceReader.ReadInt32(157596)) = StringTable2.GetString(69591)
                arrPartes(ResourceReader.ReadInt32(157600)) = SelfHolder042.Invoke(RecordStore.Product.PostalCode)
                arrPartes(ResourceReader.ReadInt32(157604)) = StringTable2.GetString(69588)
                arrPartes(ResourceReader.ReadInt32(157608)) = SelfHolder042.Invoke(RecordStore.Product.City)
                arrPartes(ResourceReader.ReadInt32(157612)) = StringTable2.GetString(69588)
                arrPartes(ResourceReader.ReadInt32(157616)) = SelfHolder042.Invoke(RecordStore.Product.Provincia)
                arrPartes(ResourceReader.ReadInt32(157620)) = StringTable2.GetString(130359)
                ' strContacto fills the last slot, so the contact text follows the Provincia part
                ' and its separator in every variant.
                arrPartes(ResourceReader.ReadInt32(157624)) = strContacto
                ProtectedSelfHolder040.Apply(txtDireccion, SharedHolder031.Invoke(arrPartes))
            Else
                arrPartes = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(157628))
                arrPartes(ResourceReader.ReadInt32(157632)) = ""
                arrPartes(ResourceReader.ReadInt32(157636)) = SelfHolder042.Invoke(RecordStore.Product.Address)
                arrPartes(ResourceReader.ReadInt32(157640)) = StringTable2.GetString(69574)
                arrPartes(ResourceReader.ReadInt32(157644)) = SelfHolder042.Invoke(RecordStore.Product.PostalCode)
                arrPartes(ResourceReader.ReadInt32(157648)) = StringTable2.GetString(69581)
                arrPartes(ResourceReader.ReadInt32(157652)) = SelfHolder042.Invoke(RecordStore.Product.City)
                arrPartes(ResourceReader.ReadInt32(157656)) = StringTable2.GetString(69588)
                arrPartes(ResourceReader.ReadInt32(157660)) = SelfHolder042.Invoke(RecordStore.Product.Provincia)
                arrPartes(ResourceReader.ReadInt32(157664)) = StringTable2.GetString(130359)
                arrPartes(ResourceReader.ReadInt32(157668)) = strContacto
                ProtectedSelfHolder040.Apply(txtDireccion, SharedHolder031.Invoke(arrPartes))
            End If
        Else
            ' The standard form puts table string 69588 between each address part up to Provincia,
            ' unlike the two alternative variants.
            arrPartes = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(157672))
            arrPartes(ResourceReader.ReadInt32(157676)) = ""
            arrPartes(ResourceReader.ReadInt32(157680)) = RecordStore.Product.Address
            arrPartes(ResourceReader.ReadInt32(157684)) = StringTable2.GetString(69588)
            arrPartes(ResourceReader.ReadInt32(157688)) = SelfHolder042.Invoke(RecordStore.Product.PostalCode)
            arrPartes(ResourceReader.ReadInt32(157692)) = StringTable2.GetString(69588)
            arrPartes(ResourceReader.ReadInt32(157696)) = SelfHolder042.Invoke(RecordStore.Product.City)
            arrPartes(ResourceReader.ReadInt32(157700)) = StringTable2.GetString(69588)
            arrPartes(ResourceReader.ReadInt32(157704)) = SelfHolder042.Invoke(RecordStore.Product.Provincia)
            arrPartes(ResourceReader.ReadInt32(157708)) = StringTable2.GetString(130359)
            arrPartes(ResourceReader.ReadInt32(157712)) = strContacto
            ProtectedSelfHolder040.Apply(txtDireccion, SharedHolder031.Invoke(arrPartes))
        End If

        ' Or also evaluates both sides, so SlotHolder106 runs for both Email and Website on every
        ' call.
        blnCondicion = If(SlotHolder106.Invoke(RecordStore.Product.Email, "", ResourceReader.ReadInt32(157716) <> 0) = ResourceReader.ReadInt32(157720), 1, 0) = ResourceReader.ReadInt32(157724) Or _
            If(SlotHolder106.Invoke(RecordStore.Product.Website, "", ResourceReader.ReadInt32(157728) <> 0) = ResourceReader.ReadInt32(157732), 1, 0) = ResourceReader.ReadInt32(157736)
        ' TextConverter reads txtDireccion's current text, so this step must stay after the
        ' address is written. It replaces the address with its converted form; Email and Website
        ' are only tested here, never inserted.
        If blnCondicion Then ProtectedSelfHolder040.Apply(txtDireccion, TextConverter.Apply(txtDireccion))

        ProtectedSelfHolder040.Apply(txtPie, DayHolder.Invoke("", RecordStore.Product.Pie))
        ' The receipt number is read from frmRecibo's txtNumero at format time, so it reflects
        ' whatever that form holds when the report runs.
        ProtectedSelfHolder040.Apply(txtNumero, SelfHolder042.Invoke(Holder045.Apply(ReportContext.ActiveDocument.frmRecibo.txtNumero)))
        ' txtConcepto1 and txtConcepto3 get fixed table strings, while txtConcepto2, txtConcepto4
        ' and lblConcepto are cleared on each format, overwriting any text set earlier.
        ProtectedSelfHolder040.Apply(txtConcepto1, StringTable2.GetString(295812))
        ProtectedSelfHolder040.Apply(txtConcepto2, "")
        TextSetter.Apply(lblConcepto, "")
        ProtectedSelfHolder040.Apply(txtConcepto3, StringTable2.GetString(295821))
        ProtectedSelfHolder040.Apply(txtConcepto4, "")
        ' The date comes from frmRecibo's dtpFecha through InstanceHolder115. It is handed to
        ' InstanceHolder093 with a stored integer, and the result is then passed with an empty
        ' string to DayHolder.
        ProtectedSelfHolder040.Apply(txtFecha, DayHolder.Invoke("", InstanceHolder093.Invoke(InstanceHolder115.Apply(ReportContext.ActiveDocument.frmRecibo.dtpFecha), ResourceReader.ReadInt32(157740))))
        ' txtOculto is emptied and then, like ctlOculto1 and ctlOculto2, given a Boolean from its
        ' own stored integer tested against zero, so each control's setting can change
        ' independently through stored data.
        ProtectedSelfHolder040.Apply(txtOculto, "")
        Holder009.Apply(txtOculto, ResourceReader.ReadInt32(157744) <> 0)
        Holder009.Apply(ctlOculto1, ResourceReader.ReadInt32(157748) <> 0)
        Holder009.Apply(ctlOculto2, ResourceReader.ReadInt32(157752) <> 0)

    End Sub

End Class
