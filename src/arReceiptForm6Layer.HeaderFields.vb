' Fills the header of a receipt report each time its detail section formats. Company data comes
' from RecordStore.Product and payment data from the active invoice form, and both are copied into
' the report's text boxes and logo picture. The single handler first picks a logo source and
' positions the heading, address and caption controls. It then builds the heading, phone, email
' and address strings, and finally copies the receipt's number, party, amounts, payment mode,
' bank, narration and dates. Positions, array sizes, slot indexes and flags are read from
' ResourceReader and fixed text from StringTable2, and strPhone and strEmail must be built before
' the address text that embeds them.
Imports Support

Partial Public Class arReceiptForm6Layer
	Inherits DataDynamics.ActiveReports.ActiveReport

	''' <summary>
	''' picLogo receives one of three image sources in FormatDetailSection, and the text boxes below
	''' receive the header and payment values there; no other code in this class writes them.
	''' </summary>
	Friend WithEvents picLogo As DataDynamics.ActiveReports.Picture
	Friend WithEvents txtHeading As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtAddress As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtCaption As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtCaptionValue As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtNumber As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtParty As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtPartyDetail As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtPartyAddress As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtPaymentMode As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtBankName As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtNarration As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtWords As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtDate As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtChequeDate As DataDynamics.ActiveReports.TextBox

#Region "Event Handlers"
	''' <summary>
	''' Handles ActiveReports' Format event for the Detail section, which fires before that section
	''' is rendered, so every value reflects the invoice form and product record at that moment.
	''' Each pass rewrites all controls except txtPartyAddress, which is written only when its own
	''' test passes.
	''' </summary>
	Private Sub FormatDetailSection(sender As Object, e As EventArgs) Handles Detail.Format
		Dim strPhone As String, strEmail As String
		Dim strParts As String()
		Dim frmInvoice As frmInvoiceDetail
		' blnCheck is SlotHolder115's result for the value built from MessageText and the
		' product's LogoFile. Together with the invoice's print-logo box, it picks the product
		' logo, or else falls back to the StringTable2 entry 295691 source, or finally to
		' LogoImageHolder.LogoImage.
		Dim blnCheck As Boolean = SlotHolder115.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, RecordStore.Product.LogoFile))
		Dim blnResult As Boolean

		If blnCheck Then
			blnResult = BoolConverter.Apply(ReportContext.ActiveDocument.Invoice.chkPrintLogo)
			If blnResult Then
				' Only this product-logo branch calls PictureZoomSetter; both fallback branches
				' call RouteHolder on picLogo instead.
				InstanceHolder113.Apply(picLogo, SelfHolder013.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, RecordStore.Product.LogoFile)))
				Holder009.Apply(picLogo, ResourceReader.ReadInt32(222968) <> 0)
				PictureZoomSetter.Invoke(picLogo)
				' The heading, address and caption positions for the product-logo case come from
				' their own resource entries, separate from the two fallback layouts.
				InstanceHolder126.Apply(txtHeading, InstanceHolder108.Invoke(ResourceReader.ReadSingle(222972)))
				ReportControlWidthSetter.Invoke(txtHeading, InstanceHolder108.Invoke(ResourceReader.ReadSingle(222976)))
				InstanceHolder126.Apply(txtAddress, InstanceHolder108.Invoke(ResourceReader.ReadSingle(222980)))
				ReportControlWidthSetter.Invoke(txtAddress, InstanceHolder108.Invoke(ResourceReader.ReadSingle(222984)))
				InstanceHolder126.Apply(txtCaption, InstanceHolder108.Invoke(ResourceReader.ReadSingle(222988)))
				' Here txtCaptionValue gets a stored position, whereas the other two branches
				' chain it to the end of txtCaption.
				InstanceHolder126.Apply(txtCaptionValue, InstanceHolder108.Invoke(ResourceReader.ReadSingle(222992)))
			Else
				' The logo box is unticked, so the same two-step fallback used when no product
				' logo is available is tried. The first candidate is the entry 295691 source, and
				' LogoImageHolder.LogoImage is used if SlotHolder115 rejects it.
				blnResult = SlotHolder115.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, StringTable2.GetString(295691)))
				If blnResult Then
					InstanceHolder113.Apply(picLogo, SelfHolder013.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, StringTable2.GetString(295691))))
					Holder009.Apply(picLogo, ResourceReader.ReadInt32(222996) <> 0)
					RouteHolder.Apply(picLogo)
				Else
					InstanceHolder113.Apply(picLogo, LogoImageHolder.LogoImage)
					Holder009.Apply(picLogo, ResourceReader.ReadInt32(223000) <> 0)
					RouteHolder.Apply(picLogo)
				End If
				InstanceHolder126.Apply(txtHeading, InstanceHolder108.Invoke(ResourceReader.ReadSingle(223004)))
				ReportControlWidthSetter.Invoke(txtHeading, InstanceHolder108.Invoke(ResourceReader.ReadSingle(223008)))
				InstanceHolder126.Apply(txtAddress, InstanceHolder108.Invoke(ResourceReader.ReadSingle(223012)))
				ReportControlWidthSetter.Invoke(txtAddress, InstanceHolder108.Invoke(ResourceReader.ReadSingle(223016)))
				InstanceHolder126.Apply(txtCaption, InstanceHolder108.Invoke(ResourceReader.ReadSingle(223020)))
				' txtCaptionValue starts where txtCaption ends: with the caption at left 1.0 and
				' width 1.5, the value starts at 2.5. This must follow the caption's own
				' positioning so the new left is read.
				InstanceHolder126.Apply(txtCaptionValue, ReportControlLeftReader.Invoke(txtCaption) + ReportControlWidthReader.Invoke(txtCaption))
			End If
		Else
			' There is no usable product logo, so the same fallback order applies as in the
			' unticked case, with its own layout entries.
			blnResult = SlotHolder115.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, StringTable2.GetString(295691)))
			If blnResult Then
				InstanceHolder113.Apply(picLogo, SelfHolder013.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, StringTable2.GetString(295691))))
				Holder009.Apply(picLogo, ResourceReader.ReadInt32(223024) <> 0)
				RouteHolder.Apply(picLogo)
			Else
				InstanceHolder113.Apply(picLogo, LogoImageHolder.LogoImage)
				Holder009.Apply(picLogo, ResourceReader.ReadInt32(223028) <> 0)
				RouteHolder.Apply(picLogo)
			End If
			InstanceHolder126.Apply(txtHeading, InstanceHolder108.Invoke(ResourceReader.ReadSingle(223032)))
			ReportControlWidthSetter.Invoke(txtHeading, InstanceHolder108.Invoke(ResourceReader.ReadSingle(223036)))
			InstanceHolder126.Apply(txtAddress, InstanceHolder108.Invoke(ResourceReader.ReadSingle(223040)))
			ReportControlWidthSetter.Invoke(txtAddress, InstanceHolder108.Invoke(ResourceReader.ReadSingle(223044)))
			InstanceHolder126.Apply(txtCaption, InstanceHolder108.Invoke(ResourceReader.ReadSingle(223048)))
			InstanceHolder126.Apply(txtCaptionValue, ReportControlLeftReader.Invoke(txtCaption) + ReportControlWidthReader.Invoke(txtCaption))
		End If

		' SlotHolder106's result for Tagline is compared with a stored value. That outcome is
		' turned into 1 or 0 and compared with another stored value. Every phone, email and
		' website test below uses this same wrapped-comparison shape.
		blnResult = (If(SlotHolder106.Invoke(RecordStore.Product.Tagline, "", ResourceReader.ReadInt32(223052) <> 0) = ResourceReader.ReadInt32(223056), 1, 0) = ResourceReader.ReadInt32(223060))
		If blnResult Then
			' The array size and every slot index come from ResourceReader. The slots hold an
			' empty prefix, the company name, a StringTable2 separator, the tagline and a closing
			' StringTable2 string, and the whole array goes to SharedHolder031 for the heading.
			strParts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(223064))
			strParts(ResourceReader.ReadInt32(223068)) = ""
			strParts(ResourceReader.ReadInt32(223072)) = SelfHolder042.Invoke(RecordStore.Product.CompanyName)
			strParts(ResourceReader.ReadInt32(223076)) = StringTable2.GetString(344)
			strParts(ResourceReader.ReadInt32(223080)) = RecordStore.Product.Tagline
			strParts(ResourceReader.ReadInt32(223084)) = StringTable2.GetString(24774)
			ProtectedSelfHolder040.Apply(txtHeading, SharedHolder031.Invoke(strParts))
		Else
			' Otherwise the heading is only the company name, passed through SelfHolder042 and
			' prefixed with an empty string.
			ProtectedSelfHolder040.Apply(txtHeading, DayHolder.Invoke("", SelfHolder042.Invoke(RecordStore.Product.CompanyName)))
		End If

		' strPhone starts empty, so if none of the branches below assigns it, the address text
		' ends with an empty phone part.
		strPhone = String.Empty
		' ShowContacts selects between two sets of StringTable2 phone labels. The three-way branch
		' logic inside each set is the same.
		blnResult = (If(RecordStore.Product.ShowContacts, 1, 0) = ResourceReader.ReadInt32(223088))
		If blnResult Then
			' The tests run in order: the first assigns both phones with two labels, the next
			' assigns Phone1 alone, and the last assigns Phone2 alone under a label of its own.
			' The tests differ only in which side keeps the If-wrapped form.
			blnCheck = (If(SlotHolder106.Invoke(RecordStore.Product.Phone1, "", ResourceReader.ReadInt32(223092) <> 0) = ResourceReader.ReadInt32(223096), 1, 0) = ResourceReader.ReadInt32(223100)) And (If(SlotHolder106.Invoke(RecordStore.Product.Phone2, "", ResourceReader.ReadInt32(223104) <> 0) = ResourceReader.ReadInt32(223108), 1, 0) = ResourceReader.ReadInt32(223112))
			If blnCheck Then
				strPhone = SharedHolder138.Invoke(StringTable2.GetString(326897), RecordStore.Product.Phone1, StringTable2.GetString(326916), RecordStore.Product.Phone2)
			Else
				blnResult = (If(SlotHolder106.Invoke(RecordStore.Product.Phone1, "", ResourceReader.ReadInt32(223116) <> 0) = ResourceReader.ReadInt32(223120), 1, 0) = ResourceReader.ReadInt32(223124)) And (SlotHolder106.Invoke(RecordStore.Product.Phone2, "", ResourceReader.ReadInt32(223128) <> 0) = ResourceReader.ReadInt32(223132))
				If blnResult Then
					strPhone = DayHolder.Invoke(StringTable2.GetString(326897), RecordStore.Product.Phone1)
				Else
					blnResult = (SlotHolder106.Invoke(RecordStore.Product.Phone1, "", ResourceReader.ReadInt32(223136) <> 0) = ResourceReader.ReadInt32(223140)) And (If(SlotHolder106.Invoke(RecordStore.Product.Phone2, "", ResourceReader.ReadInt32(223144) <> 0) = ResourceReader.ReadInt32(223148), 1, 0) = ResourceReader.ReadInt32(223152))
					If blnResult Then strPhone = DayHolder.Invoke(StringTable2.GetString(326933), RecordStore.Product.Phone2)
				End If
			End If
		Else
			' This is the same three-way selection as the ShowContacts branch above, but it draws
			' its labels from the other StringTable2 set.
			blnResult = (If(SlotHolder106.Invoke(RecordStore.Product.Phone1, "", ResourceReader.ReadInt32(223156) <> 0) = ResourceReader.ReadInt32(223160), 1, 0) = ResourceReader.ReadInt32(223164)) And (If(SlotHolder106.Invoke(RecordStore.Product.Phone2, "", ResourceReader.ReadInt32(223168) <> 0) = ResourceReader.ReadInt32(223172), 1, 0) = ResourceReader.ReadInt32(223176))
			If blnResult Then
				strPhone = SharedHolder138.Invoke(StringTable2.GetString(295765), RecordStore.Product.Phone1, StringTable2.GetString(295780), RecordStore.Product.Phone2)
			Else
				blnResult = (If(SlotHolder106.Invoke(RecordStore.Product.Phone1, "", ResourceReader.ReadInt32(223180) <> 0) = ResourceReader.ReadInt32(223184), 1, 0) = ResourceReader.ReadInt32(223188)) And (SlotHolder106.Invoke(RecordStore.Product.Phone2, "", ResourceReader.ReadInt32(223192) <> 0) = ResourceReader.ReadInt32(223196))
				If blnResult Then
					strPhone = DayHolder.Invoke(StringTable2.GetString(295765), RecordStore.Product.Phone1)
				Else
					blnResult = (SlotHolder106.Invoke(RecordStore.Product.Phone1, "", ResourceReader.ReadInt32(223200) <> 0) = ResourceReader.ReadInt32(223204)) And (If(SlotHolder106.Invoke(RecordStore.Product.Phone2, "", ResourceReader.ReadInt32(223208) <> 0) = ResourceReader.ReadInt32(223212), 1, 0) = ResourceReader.ReadInt32(223216))
					If blnResult Then strPhone = DayHolder.Invoke(StringTable2.GetString(295797), RecordStore.Product.Phone2)
				End If
			End If
		End If

		' strEmail follows the same three-way pattern for Email and Website. It uses an empty
		' prefix, puts StringTable2 entry 130359 between the two values when both are used, and
		' stays empty if no test matches.
		strEmail = String.Empty
		blnResult = (If(SlotHolder106.Invoke(RecordStore.Product.Email, "", ResourceReader.ReadInt32(223220) <> 0) = ResourceReader.ReadInt32(223224), 1, 0) = ResourceReader.ReadInt32(223228)) And (If(SlotHolder106.Invoke(RecordStore.Product.Website, "", ResourceReader.ReadInt32(223232) <> 0) = ResourceReader.ReadInt32(223236), 1, 0) = ResourceReader.ReadInt32(223240))
		If blnResult Then
			strEmail = SharedHolder138.Invoke("", RecordStore.Product.Email, StringTable2.GetString(130359), RecordStore.Product.Website)
		Else
			blnResult = (If(SlotHolder106.Invoke(RecordStore.Product.Email, "", ResourceReader.ReadInt32(223244) <> 0) = ResourceReader.ReadInt32(223248), 1, 0) = ResourceReader.ReadInt32(223252)) And (SlotHolder106.Invoke(RecordStore.Product.Website, "", ResourceReader.ReadInt32(223256) <> 0) = ResourceReader.ReadInt32(223260))
			If blnResult Then
				strEmail = DayHolder.Invoke("", RecordStore.Product.Email)
			Else
				blnResult = (SlotHolder106.Invoke(RecordStore.Product.Email, "", ResourceReader.ReadInt32(223264) <> 0) = ResourceReader.ReadInt32(223268)) And (If(SlotHolder106.Invoke(RecordStore.Product.Website, "", ResourceReader.ReadInt32(223272) <> 0) = ResourceReader.ReadInt32(223276), 1, 0) = ResourceReader.ReadInt32(223280))
				If blnResult Then strEmail = DayHolder.Invoke("", RecordStore.Product.Website)
			End If
		End If

		' ShowContacts is read again, this time to choose the address layout.
		blnResult = (If(RecordStore.Product.ShowContacts, 1, 0) = ResourceReader.ReadInt32(223284))
		If blnResult Then
			' blnCheck is reused here for the test of SelfHolder042's Address3 against
			' StringTable2 entry 109006.
			blnCheck = (SlotHolder106.Invoke(SelfHolder042.Invoke(RecordStore.Product.Address3), StringTable2.GetString(109006), ResourceReader.ReadInt32(223288) <> 0) = ResourceReader.ReadInt32(223292))
			If blnCheck Then
				' Address lines alternate with StringTable2 separators and end with separator
				' 130359 followed by strPhone. This branch passes Address1 without SelfHolder042,
				' unlike the other ShowContacts branch.
				strParts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(223296))
				strParts(ResourceReader.ReadInt32(223300)) = ""
				strParts(ResourceReader.ReadInt32(223304)) = RecordStore.Product.Address1
				strParts(ResourceReader.ReadInt32(223308)) = StringTable2.GetString(69591)
				strParts(ResourceReader.ReadInt32(223312)) = SelfHolder042.Invoke(RecordStore.Product.Address2)
				strParts(ResourceReader.ReadInt32(223316)) = StringTable2.GetString(69588)
				strParts(ResourceReader.ReadInt32(223320)) = SelfHolder042.Invoke(RecordStore.Product.Address3)
				strParts(ResourceReader.ReadInt32(223324)) = StringTable2.GetString(69588)
				strParts(ResourceReader.ReadInt32(223328)) = SelfHolder042.Invoke(RecordStore.Product.Address4)
				strParts(ResourceReader.ReadInt32(223332)) = StringTable2.GetString(130359)
				strParts(ResourceReader.ReadInt32(223336)) = strPhone
				ProtectedSelfHolder040.Apply(txtAddress, SharedHolder031.Invoke(strParts))
			Else
				' This branch passes Address1 through SelfHolder042 and uses different separators
				' after Address1 and Address2 (entries 69574 and 69581).
				strParts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(223340))
				strParts(ResourceReader.ReadInt32(223344)) = ""
				strParts(ResourceReader.ReadInt32(223348)) = SelfHolder042.Invoke(RecordStore.Product.Address1)
				strParts(ResourceReader.ReadInt32(223352)) = StringTable2.GetString(69574)
				strParts(ResourceReader.ReadInt32(223356)) = SelfHolder042.Invoke(RecordStore.Product.Address2)
				strParts(ResourceReader.ReadInt32(223360)) = StringTable2.GetString(69581)
				strParts(ResourceReader.ReadInt32(223364)) = SelfHolder042.Invoke(RecordStore.Product.Address3)
				strParts(ResourceReader.ReadInt32(223368)) = StringTable2.GetString(69588)
				strParts(ResourceReader.ReadInt32(223372)) = SelfHolder042.Invoke(RecordStore.Product.Address4)
				strParts(ResourceReader.ReadInt32(223376)) = StringTable2.GetString(130359)
				strParts(ResourceReader.ReadInt32(223380)) = strPhone
				ProtectedSelfHolder040.Apply(txtAddress, SharedHolder031.Invoke(strParts))
			End If
		Else
			' Contacts are hidden, so every separator between address lines is entry 69588 and
			' Address1 is passed without SelfHolder042. strPhone is still appended, so whatever
			' the phone branches produced still appears.
			strParts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(223384))
			strParts(ResourceReader.ReadInt32(223388)) = ""
			strParts(ResourceReader.ReadInt32(223392)) = RecordStore.Product.Address1
			strParts(ResourceReader.ReadInt32(223396)) = StringTable2.GetString(69588)
			strParts(ResourceReader.ReadInt32(223400)) = SelfHolder042.Invoke(RecordStore.Product.Address2)
			strParts(ResourceReader.ReadInt32(223404)) = StringTable2.GetString(69588)
			strParts(ResourceReader.ReadInt32(223408)) = SelfHolder042.Invoke(RecordStore.Product.Address3)
			strParts(ResourceReader.ReadInt32(223412)) = StringTable2.GetString(69588)
			strParts(ResourceReader.ReadInt32(223416)) = SelfHolder042.Invoke(RecordStore.Product.Address4)
			strParts(ResourceReader.ReadInt32(223420)) = StringTable2.GetString(130359)
			strParts(ResourceReader.ReadInt32(223424)) = strPhone
			ProtectedSelfHolder040.Apply(txtAddress, SharedHolder031.Invoke(strParts))
		End If

		' Unlike the And tests that built strEmail, this uses Or, so the email text is appended
		' when either the email or the website test passes. It reads txtAddress's current text
		' through TextConverter, so it must run after the address has been set.
		blnResult = (If(SlotHolder106.Invoke(RecordStore.Product.Email, "", ResourceReader.ReadInt32(223428) <> 0) = ResourceReader.ReadInt32(223432), 1, 0) = ResourceReader.ReadInt32(223436)) Or (If(SlotHolder106.Invoke(RecordStore.Product.Website, "", ResourceReader.ReadInt32(223440) <> 0) = ResourceReader.ReadInt32(223444), 1, 0) = ResourceReader.ReadInt32(223448))
		If blnResult Then ProtectedSelfHolder040.Apply(txtAddress, InstanceHolder095.Invoke(TextConverter.Apply(txtAddress), StringTable2.GetString(130359), strEmail))
		' The product's tax number, prefixed with an empty string, goes into the caption value
		' positioned earlier.
		ProtectedSelfHolder040.Apply(txtCaptionValue, DayHolder.Invoke("", RecordStore.Product.TaxNumber))

		' Every remaining value is copied from the active document's invoice form, and each
		' control is read through Holder045 before being written to the report.
		frmInvoice = ReportContext.ActiveDocument.Invoice
		ProtectedSelfHolder040.Apply(txtNumber, SelfHolder042.Invoke(Holder045.Apply(frmInvoice.txtNumber)))
		ProtectedSelfHolder040.Apply(txtParty, DayHolder.Invoke("", SelfHolder042.Invoke(Holder045.Apply(frmInvoice.txtParty))))
		ProtectedSelfHolder040.Apply(txtPartyDetail, DayHolder.Invoke("", SelfHolder042.Invoke(Holder045.Apply(frmInvoice.txtPartyDetail))))
		ProtectedSelfHolder040.Apply(txtTotal, DayHolder.Invoke("", Holder045.Apply(frmInvoice._grandTotalTextBox)))
		' txtPartyAddress is written only when SlotHolder078's test on txtParty, with two stored
		' arguments, passes. Otherwise it is left unchanged from any earlier format pass.
		blnResult = SlotHolder078.Invoke(PloverHolder.Apply(frmInvoice.txtParty), ResourceReader.ReadInt32(223452), ResourceReader.ReadInt32(223456) <> 0)
		If blnResult Then ProtectedSelfHolder040.Apply(txtPartyAddress, Holder045.Apply(frmInvoice.txtAddress))
		ProtectedSelfHolder040.Apply(txtPaymentMode, DayHolder.Invoke("", Holder045.Apply(frmInvoice.txtMode)))
		ProtectedSelfHolder040.Apply(txtBankName, DayHolder.Invoke("", Holder045.Apply(frmInvoice._bankComboBox)))
		ProtectedSelfHolder040.Apply(txtNarration, SelfHolder042.Invoke(Holder045.Apply(frmInvoice._remarkTextBox)))
		ProtectedSelfHolder040.Apply(txtWords, SelfHolder042.Invoke(Holder045.Apply(frmInvoice.txtWords)))
		' The receipt date passes through InstanceHolder115, DateTextConverter, SelfHolder042 and
		' ValueToDateConverter before InstanceHolder093 is applied with a stored integer. The
		' cheque date below goes straight from _datePaidPicker through InstanceHolder115 to
		' InstanceHolder093.
		ProtectedSelfHolder040.Apply(txtDate, DayHolder.Invoke("", InstanceHolder093.Invoke(ValueToDateConverter.Invoke(SelfHolder042.Invoke(DateTextConverter.Invoke(InstanceHolder115.Apply(frmInvoice.dtpDate)))), ResourceReader.ReadInt32(223460))))
		ProtectedSelfHolder040.Apply(txtChequeDate, DayHolder.Invoke("", InstanceHolder093.Invoke(InstanceHolder115.Apply(frmInvoice._datePaidPicker), ResourceReader.ReadInt32(223464))))

		' Both outcomes set a flag taken from a stored entry, so chkShowDate only chooses which
		' stored value is applied to txtDate.
		blnResult = BoolConverter.Apply(frmInvoice.chkShowDate)
		If blnResult Then
			Holder009.Apply(txtDate, ResourceReader.ReadInt32(223468) <> 0)
		Else
			Holder009.Apply(txtDate, ResourceReader.ReadInt32(223472) <> 0)
		End If

		' The cheque date works the same way: chkShowChequeDate chooses between two stored flags
		' for txtChequeDate.
		blnResult = BoolConverter.Apply(frmInvoice.chkShowChequeDate)
		If blnResult Then
			Holder009.Apply(txtChequeDate, ResourceReader.ReadInt32(223476) <> 0)
		Else
			Holder009.Apply(txtChequeDate, ResourceReader.ReadInt32(223480) <> 0)
		End If

		frmInvoice = InvoiceDetailFormHolder.Form
	End Sub

#End Region

End Class
