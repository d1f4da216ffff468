' Fills the receipt page header each time ActiveReports formats it, copying values from the active
' document's InvoiceDetail window and from RecordStore.Product into the header controls. The
' handler works through its steps in a fixed order: the company block chosen by the tax-receipt
' check box and the company combo, the control-number label, the company address, the logo and the
' customer-field adjustments, the customer name, the location and phone strings, the composed
' address, and finally the invoice fields in the With block. Almost every number, flag and
' comparison value comes from ResourceReader and most fixed text comes from StringTable2, so those
' tables decide which branches run. locationText and phoneText are built before the address that
' uses them, and textParts is reused for each array joined by SharedHolder031.
Imports Support

Partial Public Class arReceiptTaxA404
	Inherits DataDynamics.ActiveReports.ActiveReport

	''' <summary>
	''' Handles PageHeader.Format, so it runs whenever ActiveReports lays out the page header. A
	''' control that a given run does not write keeps whatever text or settings it already holds,
	''' which matters for the branches below that leave fields untouched.
	''' </summary>
	Private Sub OnPageHeaderFormat(sender As Object, e As EventArgs) Handles PageHeader.Format
		' Built from Sector and Municipality before any address layout is composed, because every
		' layout ends with it.
		Dim locationText As String
		Dim phoneText As String
		' Reused for the customer-name array and for each address layout; every use creates a
		' fresh array through StringArrayFactory before filling it, with the size and each index
		' read from the resource table.
		Dim textParts As String()

		' The check box value is turned into 1 or 0 before it is compared with the resource
		' integer. A match selects the first Select, where company names are fixed StringTable2
		' texts; anything else goes to the second Select, where most cases take the name typed in
		' the window.
		If If(BoolConverter.Apply(ReportContext.ActiveDocument.InvoiceDetail.chkTaxReceipt), 1, 0) = ResourceReader.ReadInt32(256744) Then
			' The case number is the ReceiptHolder result minus an offset from the resource table.
			' Only results 0 through 5 have a Case, so any other result leaves the name, slogan,
			' activity and font controls exactly as they were.
			Select Case ReceiptHolder.Apply(ReportContext.ActiveDocument.InvoiceDetail.cboCompany) - ResourceReader.ReadInt32(256748)
				Case 0
					' Each case makes the same kinds of calls: name text, a font built from the
					' StringTable2 font name with size and style from the resource table, slogan,
					' activity text, height through InstanceHolder108, and vertical alignment. The
					' cases differ only in the keys they read.
					TextSetter.Apply(txtCompanyName, StringTable2.GetString(62000))
					Holder0452.Apply(txtCompanyName, FontFactory.Invoke(StringTable2.GetString(295511), ResourceReader.ReadSingle(256752), CType(ResourceReader.ReadInt32(256756), FontStyle)))
					TextSetter.Apply(txtCompanySlogan, "")
					TextSetter.Apply(txtCompanyActivity, StringTable2.GetString(326249))
					ReportControlHeightSetter.Invoke(txtCompanyName, InstanceHolder108.Invoke(ResourceReader.ReadSingle(256760)))
					Holder017.Apply(txtCompanyName, CType(ResourceReader.ReadInt32(256764), DataDynamics.ActiveReports.VerticalTextAlignment))
				Case 1
					' Cases 1 and 2 use activity string 326111, while cases 0, 3, 4 and 5 use
					' 326249. The second Select keeps the same pairing case by case.
					TextSetter.Apply(txtCompanyName, StringTable2.GetString(328012))
					Holder0452.Apply(txtCompanyName, FontFactory.Invoke(StringTable2.GetString(295511), ResourceReader.ReadSingle(256768), CType(ResourceReader.ReadInt32(256772), FontStyle)))
					TextSetter.Apply(txtCompanySlogan, "")
					TextSetter.Apply(txtCompanyActivity, StringTable2.GetString(326111))
					ReportControlHeightSetter.Invoke(txtCompanyName, InstanceHolder108.Invoke(ResourceReader.ReadSingle(256776)))
					Holder017.Apply(txtCompanyName, CType(ResourceReader.ReadInt32(256780), DataDynamics.ActiveReports.VerticalTextAlignment))
				Case 2
					TextSetter.Apply(txtCompanyName, StringTable2.GetString(62108))
					' Case 2 is the only company with a slogan. It is also the only one that skips
					' the ReportControlHeightSetter call on txtCompanyName, so that setting keeps its
					' previous value.
					TextSetter.Apply(txtCompanySlogan, StringTable2.GetString(324404))
					TextSetter.Apply(txtCompanyActivity, StringTable2.GetString(326111))
					Holder0452.Apply(txtCompanyName, FontFactory.Invoke(StringTable2.GetString(295511), ResourceReader.ReadSingle(256784), CType(ResourceReader.ReadInt32(256788), FontStyle)))
					Holder017.Apply(txtCompanyName, CType(ResourceReader.ReadInt32(256792), DataDynamics.ActiveReports.VerticalTextAlignment))
				Case 3
					TextSetter.Apply(txtCompanyName, StringTable2.GetString(62131))
					TextSetter.Apply(txtCompanySlogan, "")
					TextSetter.Apply(txtCompanyActivity, StringTable2.GetString(326249))
					Holder0452.Apply(txtCompanyName, FontFactory.Invoke(StringTable2.GetString(295511), ResourceReader.ReadSingle(256796), CType(ResourceReader.ReadInt32(256800), FontStyle)))
					ReportControlHeightSetter.Invoke(txtCompanyName, InstanceHolder108.Invoke(ResourceReader.ReadSingle(256804)))
					Holder017.Apply(txtCompanyName, CType(ResourceReader.ReadInt32(256808), DataDynamics.ActiveReports.VerticalTextAlignment))
				Case 4
					TextSetter.Apply(txtCompanyName, StringTable2.GetString(328075))
					TextSetter.Apply(txtCompanySlogan, "")
					TextSetter.Apply(txtCompanyActivity, StringTable2.GetString(326249))
					Holder0452.Apply(txtCompanyName, FontFactory.Invoke(StringTable2.GetString(295511), ResourceReader.ReadSingle(256812), CType(ResourceReader.ReadInt32(256816), FontStyle)))
					ReportControlHeightSetter.Invoke(txtCompanyName, InstanceHolder108.Invoke(ResourceReader.ReadSingle(256820)))
					Holder017.Apply(txtCompanyName, CType(ResourceReader.ReadInt32(256824), DataDynamics.ActiveReports.VerticalTextAlignment))
				Case 5
					TextSetter.Apply(txtCompanyName, StringTable2.GetString(325796))
					TextSetter.Apply(txtCompanySlogan, "")
					TextSetter.Apply(txtCompanyActivity, StringTable2.GetString(326249))
					Holder0452.Apply(txtCompanyName, FontFactory.Invoke(StringTable2.GetString(295511), ResourceReader.ReadSingle(256828), CType(ResourceReader.ReadInt32(256832), FontStyle)))
					ReportControlHeightSetter.Invoke(txtCompanyName, InstanceHolder108.Invoke(ResourceReader.ReadSingle(256836)))
					Holder017.Apply(txtCompanyName, CType(ResourceReader.ReadInt32(256840), DataDynamics.ActiveReports.VerticalTextAlignment))
			End Select
		Else
			' Same offset scheme as above, but the offset has its own resource key, so the two
			' Selects need not map a given combo value to the same case.
			Select Case ReceiptHolder.Apply(ReportContext.ActiveDocument.InvoiceDetail.cboCompany) - ResourceReader.ReadInt32(256844)
				Case 0
					' Cases 0, 1, 3, 4 and 5 here take the company name from the window's
					' txtCompany through Holder045 and SelfHolder042 instead of from StringTable2.
					' Fonts, heights and alignments still come from their own resource keys.
					TextSetter.Apply(txtCompanyName, SelfHolder042.Invoke(Holder045.Apply(ReportContext.ActiveDocument.InvoiceDetail.txtCompany)))
					Holder0452.Apply(txtCompanyName, FontFactory.Invoke(StringTable2.GetString(295511), ResourceReader.ReadSingle(256848), CType(ResourceReader.ReadInt32(256852), FontStyle)))
					TextSetter.Apply(txtCompanySlogan, "")
					TextSetter.Apply(txtCompanyActivity, StringTable2.GetString(326249))
					ReportControlHeightSetter.Invoke(txtCompanyName, InstanceHolder108.Invoke(ResourceReader.ReadSingle(256856)))
					Holder017.Apply(txtCompanyName, CType(ResourceReader.ReadInt32(256860), DataDynamics.ActiveReports.VerticalTextAlignment))
				Case 1
					TextSetter.Apply(txtCompanyName, SelfHolder042.Invoke(Holder045.Apply(ReportContext.ActiveDocument.InvoiceDetail.txtCompany)))
					Holder0452.Apply(txtCompanyName, FontFactory.Invoke(StringTable2.GetString(295511), ResourceReader.ReadSingle(256864), CType(ResourceReader.ReadInt32(256868), FontStyle)))
					TextSetter.Apply(txtCompanySlogan, "")
					TextSetter.Apply(txtCompanyActivity, StringTable2.GetString(326111))
					ReportControlHeightSetter.Invoke(txtCompanyName, InstanceHolder108.Invoke(ResourceReader.ReadSingle(256872)))
					Holder017.Apply(txtCompanyName, CType(ResourceReader.ReadInt32(256876), DataDynamics.ActiveReports.VerticalTextAlignment))
				Case 2
					' Case 2 uses the same fixed name and slogan as in the first Select, whatever
					' the window holds, and again makes no ReportControlHeightSetter call.
					TextSetter.Apply(txtCompanyName, StringTable2.GetString(62108))
					TextSetter.Apply(txtCompanySlogan, StringTable2.GetString(324404))
					TextSetter.Apply(txtCompanyActivity, StringTable2.GetString(326111))
					Holder0452.Apply(txtCompanyName, FontFactory.Invoke(StringTable2.GetString(295511), ResourceReader.ReadSingle(256880), CType(ResourceReader.ReadInt32(256884), FontStyle)))
					Holder017.Apply(txtCompanyName, CType(ResourceReader.ReadInt32(256888), DataDynamics.ActiveReports.VerticalTextAlignment))
				Case 3
					TextSetter.Apply(txtCompanyName, SelfHolder042.Invoke(Holder045.Apply(ReportContext.ActiveDocument.InvoiceDetail.txtCompany)))
					TextSetter.Apply(txtCompanySlogan, "")
					TextSetter.Apply(txtCompanyActivity, StringTable2.GetString(326249))
					Holder0452.Apply(txtCompanyName, FontFactory.Invoke(StringTable2.GetString(295511), ResourceReader.ReadSingle(256892), CType(ResourceReader.ReadInt32(256896), FontStyle)))
					ReportControlHeightSetter.Invoke(txtCompanyName, InstanceHolder108.Invoke(ResourceReader.ReadSingle(256900)))
					Holder017.Apply(txtCompanyName, CType(ResourceReader.ReadInt32(256904), DataDynamics.ActiveReports.VerticalTextAlignment))
				Case 4
					TextSetter.Apply(txtCompanyName, SelfHolder042.Invoke(Holder045.Apply(ReportContext.ActiveDocument.InvoiceDetail.txtCompany)))
					TextSetter.Apply(txtCompanySlogan, "")
					TextSetter.Apply(txtCompanyActivity, StringTable2.GetString(326249))
					Holder0452.Apply(txtCompanyName, FontFactory.Invoke(StringTable2.GetString(295511), ResourceReader.ReadSingle(256908), CType(ResourceReader.ReadInt32(256912), FontStyle)))
					ReportControlHeightSetter.Invoke(txtCompanyName, InstanceHolder108.Invoke(ResourceReader.ReadSingle(256916)))
					Holder017.Apply(txtCompanyName, CType(ResourceReader.ReadInt32(256920), DataDynamics.ActiveReports.VerticalTextAlignment))
				Case 5
					TextSetter.Apply(txtCompanyName, SelfHolder042.Invoke(Holder045.Apply(ReportContext.ActiveDocument.InvoiceDetail.txtCompany)))
					TextSetter.Apply(txtCompanySlogan, "")
					TextSetter.Apply(txtCompanyActivity, StringTable2.GetString(326249))
					Holder0452.Apply(txtCompanyName, FontFactory.Invoke(StringTable2.GetString(295511), ResourceReader.ReadSingle(256924), CType(ResourceReader.ReadInt32(256928), FontStyle)))
					ReportControlHeightSetter.Invoke(txtCompanyName, InstanceHolder108.Invoke(ResourceReader.ReadSingle(256932)))
					Holder017.Apply(txtCompanyName, CType(ResourceReader.ReadInt32(256936), DataDynamics.ActiveReports.VerticalTextAlignment))
			End Select
		End If

		' lblControlNumber receives the resource flag only when the test on the window's control
		' number matches. Otherwise no call is made and the label keeps its state.
		If SlotHolder106.Invoke(Holder045.Apply(ReportContext.ActiveDocument.InvoiceDetail.txtControlNo), "", ResourceReader.ReadInt32(256940) <> 0) = ResourceReader.ReadInt32(256944) Then
			Holder009.Apply(lblControlNumber, ResourceReader.ReadInt32(256948) <> 0)
		End If

		' VB's And does not short-circuit, so the txtBranchAddress test is evaluated even when
		' _reportCode does not match. When neither this branch nor the ElseIf matches,
		' txtCompanyAddress is not written.
		If _reportCode = ResourceReader.ReadInt32(256952) And If(SlotHolder106.Invoke(SpaceTrimmer.Invoke(Holder045.Apply(ReportContext.ActiveDocument.InvoiceDetail.txtBranchAddress)), "", ResourceReader.ReadInt32(256956) <> 0) = ResourceReader.ReadInt32(256960), 1, 0) = ResourceReader.ReadInt32(256964) Then
			' The raw window text is copied here, not the value produced by SpaceTrimmer that the
			' test used.
			TextSetter.Apply(txtCompanyAddress, Holder045.Apply(ReportContext.ActiveDocument.InvoiceDetail.txtBranchAddress))
		ElseIf If(_reportCode = ResourceReader.ReadInt32(256968), 1, 0) = ResourceReader.ReadInt32(256972) And If(SlotHolder106.Invoke(SpaceTrimmer.Invoke(Holder045.Apply(ReportContext.ActiveDocument.InvoiceDetail.txtMainAddress)), "", ResourceReader.ReadInt32(256976) <> 0) = ResourceReader.ReadInt32(256980), 1, 0) = ResourceReader.ReadInt32(256984) Then
			' The ElseIf wraps its _reportCode comparison to 1 or 0 and compares that with a
			' separate resource value. The text copied is again the untrimmed main address.
			TextSetter.Apply(txtCompanyAddress, Holder045.Apply(ReportContext.ActiveDocument.InvoiceDetail.txtMainAddress))
		End If

		' The logo path is DatabaseModule.MessageText joined with Product.LogoFile by DayHolder.
		' When the check box is set, the same combined string is built again and passed through
		' SelfHolder013 into picLogo.
		If SlotHolder115.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, RecordStore.Product.LogoFile)) Then
			' If chkShowLogo is clear even though the product logo test passed, control falls
			' through to the same two fallbacks used when that test fails.
			If BoolConverter.Apply(ReportContext.ActiveDocument.InvoiceDetail.chkShowLogo) Then
				InstanceHolder113.Apply(picLogo, SelfHolder013.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, RecordStore.Product.LogoFile)))
				Holder009.Apply(picLogo, ResourceReader.ReadInt32(256988) <> 0)
				' In this path only, PictureZoomSetter is applied instead of RouteHolder. The four
				' customer fields below are not adjusted here either.
				PictureZoomSetter.Invoke(picLogo)
			Else
				' The fallback order is the fixed StringTable2 name joined to MessageText, then
				' LogoImageHolder.LogoImage. Each fallback ends with RouteHolder on picLogo.
				If SlotHolder115.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, StringTable2.GetString(295691))) Then
					InstanceHolder113.Apply(picLogo, SelfHolder013.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, StringTable2.GetString(295691))))
					Holder009.Apply(picLogo, ResourceReader.ReadInt32(256992) <> 0)
					RouteHolder.Apply(picLogo)
				Else
					InstanceHolder113.Apply(picLogo, LogoImageHolder.LogoImage)
					Holder009.Apply(picLogo, ResourceReader.ReadInt32(256996) <> 0)
					RouteHolder.Apply(picLogo)
				End If
				' These four InstanceHolder126 calls run after either fallback. Each value comes
				' from ResourceReader.ReadSingle through InstanceHolder108, the same pattern used
				' for the company-name height above.
				InstanceHolder126.Apply(txtCustomerName, InstanceHolder108.Invoke(ResourceReader.ReadSingle(257000)))
				InstanceHolder126.Apply(txtAddress, InstanceHolder108.Invoke(ResourceReader.ReadSingle(257004)))
				InstanceHolder126.Apply(txtPhone, InstanceHolder108.Invoke(ResourceReader.ReadSingle(257008)))
				InstanceHolder126.Apply(txtTaxId, InstanceHolder108.Invoke(ResourceReader.ReadSingle(257012)))
			End If
		Else
			' Same fallback chain as the nested one above, with its own resource keys. It runs
			' when the product logo test fails, and it always adjusts the four customer controls.
			If SlotHolder115.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, StringTable2.GetString(295691))) Then
				InstanceHolder113.Apply(picLogo, SelfHolder013.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, StringTable2.GetString(295691))))
				Holder009.Apply(picLogo, ResourceReader.ReadInt32(257016) <> 0)
				RouteHolder.Apply(picLogo)
			Else
				InstanceHolder113.Apply(picLogo, LogoImageHolder.LogoImage)
				Holder009.Apply(picLogo, ResourceReader.ReadInt32(257020) <> 0)
				RouteHolder.Apply(picLogo)
			End If
			InstanceHolder126.Apply(txtCustomerName, InstanceHolder108.Invoke(ResourceReader.ReadSingle(257024)))
			InstanceHolder126.Apply(txtAddress, InstanceHolder108.Invoke(ResourceReader.ReadSingle(257028)))
			InstanceHolder126.Apply(txtPhone, InstanceHolder108.Invoke(ResourceReader.ReadSingle(257032)))
			InstanceHolder126.Apply(txtTaxId, InstanceHolder108.Invoke(ResourceReader.ReadSingle(257036)))
		End If

		' When the TradeName test matches, the customer name becomes a joined array of an empty
		' element, the customer name, a StringTable2 separator, the trade name and a closing
		' string. Otherwise only the customer name is used.
		If If(SlotHolder106.Invoke(RecordStore.Product.TradeName, "", ResourceReader.ReadInt32(257040) <> 0) = ResourceReader.ReadInt32(257044), 1, 0) = ResourceReader.ReadInt32(257048) Then
			textParts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(257052))
			textParts(ResourceReader.ReadInt32(257056)) = ""
			textParts(ResourceReader.ReadInt32(257060)) = SelfHolder042.Invoke(RecordStore.Product.CustomerName)
			textParts(ResourceReader.ReadInt32(257064)) = StringTable2.GetString(344)
			textParts(ResourceReader.ReadInt32(257068)) = RecordStore.Product.TradeName
			textParts(ResourceReader.ReadInt32(257072)) = StringTable2.GetString(24774)
			ProtectedSelfHolder040.Apply(txtCustomerName, SharedHolder031.Invoke(textParts))
		Else
			' DayHolder is called with an empty first argument here and for most of the
			' single-value fields below.
			ProtectedSelfHolder040.Apply(txtCustomerName, DayHolder.Invoke("", SelfHolder042.Invoke(RecordStore.Product.CustomerName)))
		End If

		' Starts as String.Empty, so the address join receives an empty string rather than Nothing
		' when no branch below matches.
		locationText = String.Empty
		' IsForeign picks the label set. Foreign products use keys 295710, 295725 and 295746;
		' others use 295765, 295780 and 295797.
		If If(RecordStore.Product.IsForeign, 1, 0) = ResourceReader.ReadInt32(257076) Then
			' The first branch combines Sector and Municipality with two labels. The second keeps
			' only Sector, reusing the first label, so for a foreign product it yields
			' DayHolder(GetString(295710), Sector), the same prefix as in the combined text. The
			' third keeps only Municipality with its own label.
			If If(SlotHolder106.Invoke(RecordStore.Product.Sector, "", ResourceReader.ReadInt32(257080) <> 0) = ResourceReader.ReadInt32(257084), 1, 0) = ResourceReader.ReadInt32(257088) And If(SlotHolder106.Invoke(RecordStore.Product.Municipality, "", ResourceReader.ReadInt32(257092) <> 0) = ResourceReader.ReadInt32(257096), 1, 0) = ResourceReader.ReadInt32(257100) Then
				locationText = SharedHolder138.Invoke(StringTable2.GetString(295710), RecordStore.Product.Sector, StringTable2.GetString(295725), RecordStore.Product.Municipality)
			ElseIf If(SlotHolder106.Invoke(RecordStore.Product.Sector, "", ResourceReader.ReadInt32(257104) <> 0) = ResourceReader.ReadInt32(257108), 1, 0) = ResourceReader.ReadInt32(257112) And SlotHolder106.Invoke(RecordStore.Product.Municipality, "", ResourceReader.ReadInt32(257116) <> 0) = ResourceReader.ReadInt32(257120) Then
				locationText = DayHolder.Invoke(StringTable2.GetString(295710), RecordStore.Product.Sector)
			ElseIf SlotHolder106.Invoke(RecordStore.Product.Sector, "", ResourceReader.ReadInt32(257124) <> 0) = ResourceReader.ReadInt32(257128) And If(SlotHolder106.Invoke(RecordStore.Product.Municipality, "", ResourceReader.ReadInt32(257132) <> 0) = ResourceReader.ReadInt32(257136), 1, 0) = ResourceReader.ReadInt32(257140) Then
				locationText = DayHolder.Invoke(StringTable2.GetString(295746), RecordStore.Product.Municipality)
			End If
		Else
			' Same three branches as the foreign case, but with the other label keys. When no
			' branch matches, locationText stays empty.
			If If(SlotHolder106.Invoke(RecordStore.Product.Sector, "", ResourceReader.ReadInt32(257144) <> 0) = ResourceReader.ReadInt32(257148), 1, 0) = ResourceReader.ReadInt32(257152) And If(SlotHolder106.Invoke(RecordStore.Product.Municipality, "", ResourceReader.ReadInt32(257156) <> 0) = ResourceReader.ReadInt32(257160), 1, 0) = ResourceReader.ReadInt32(257164) Then
				locationText = SharedHolder138.Invoke(StringTable2.GetString(295765), RecordStore.Product.Sector, StringTable2.GetString(295780), RecordStore.Product.Municipality)
			ElseIf If(SlotHolder106.Invoke(RecordStore.Product.Sector, "", ResourceReader.ReadInt32(257168) <> 0) = ResourceReader.ReadInt32(257172), 1, 0) = ResourceReader.ReadInt32(257176) And SlotHolder106.Invoke(RecordStore.Product.Municipality, "", ResourceReader.ReadInt32(257180) <> 0) = ResourceReader.ReadInt32(257184) Then
				locationText = DayHolder.Invoke(StringTable2.GetString(295765), RecordStore.Product.Sector)
			ElseIf SlotHolder106.Invoke(RecordStore.Product.Sector, "", ResourceReader.ReadInt32(257188) <> 0) = ResourceReader.ReadInt32(257192) And If(SlotHolder106.Invoke(RecordStore.Product.Municipality, "", ResourceReader.ReadInt32(257196) <> 0) = ResourceReader.ReadInt32(257200), 1, 0) = ResourceReader.ReadInt32(257204) Then
				locationText = DayHolder.Invoke(StringTable2.GetString(295797), RecordStore.Product.Municipality)
			End If
		End If

		' Starts empty for the same reason as locationText. It is appended to the address on the
		' last step of the address block.
		phoneText = String.Empty
		' Follows the same three-branch pattern as the location. Both phones are joined around
		' separator 130359, or Phone1 or Phone2 stands alone with an empty prefix.
		If If(SlotHolder106.Invoke(RecordStore.Product.Phone1, "", ResourceReader.ReadInt32(257208) <> 0) = ResourceReader.ReadInt32(257212), 1, 0) = ResourceReader.ReadInt32(257216) And If(SlotHolder106.Invoke(RecordStore.Product.Phone2, "", ResourceReader.ReadInt32(257220) <> 0) = ResourceReader.ReadInt32(257224), 1, 0) = ResourceReader.ReadInt32(257228) Then
			phoneText = SharedHolder138.Invoke("", RecordStore.Product.Phone1, StringTable2.GetString(130359), RecordStore.Product.Phone2)
		ElseIf If(SlotHolder106.Invoke(RecordStore.Product.Phone1, "", ResourceReader.ReadInt32(257232) <> 0) = ResourceReader.ReadInt32(257236), 1, 0) = ResourceReader.ReadInt32(257240) And SlotHolder106.Invoke(RecordStore.Product.Phone2, "", ResourceReader.ReadInt32(257244) <> 0) = ResourceReader.ReadInt32(257248) Then
			phoneText = DayHolder.Invoke("", RecordStore.Product.Phone1)
		ElseIf SlotHolder106.Invoke(RecordStore.Product.Phone1, "", ResourceReader.ReadInt32(257252) <> 0) = ResourceReader.ReadInt32(257256) And If(SlotHolder106.Invoke(RecordStore.Product.Phone2, "", ResourceReader.ReadInt32(257260) <> 0) = ResourceReader.ReadInt32(257264), 1, 0) = ResourceReader.ReadInt32(257268) Then
			phoneText = DayHolder.Invoke("", RecordStore.Product.Phone2)
		End If

		' Three address layouts, each joined by SharedHolder031. Each one ends with separator
		' 130359 and locationText, so locationText must be built first. Street, Building, Number
		' and Apartment appear in the same order in all three layouts; only the separators between
		' them differ.
		If If(RecordStore.Product.IsForeign, 1, 0) = ResourceReader.ReadInt32(257272) Then
			' For foreign products, the Number test against StringTable2 key 109006 chooses
			' between two separator sets: 69591, 69588, 69588 here, and 69574, 69581, 69588 in the
			' Else. The non-foreign layout uses 69588 three times.
			If SlotHolder106.Invoke(SelfHolder042.Invoke(RecordStore.Product.Number), StringTable2.GetString(109006), ResourceReader.ReadInt32(257276) <> 0) = ResourceReader.ReadInt32(257280) Then
				textParts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(257284))
				textParts(ResourceReader.ReadInt32(257288)) = ""
				' Street goes in without SelfHolder042 here and in the non-foreign layout, while
				' the foreign Else layout passes it through SelfHolder042.
				textParts(ResourceReader.ReadInt32(257292)) = RecordStore.Product.Street
				textParts(ResourceReader.ReadInt32(257296)) = StringTable2.GetString(69591)
				textParts(ResourceReader.ReadInt32(257300)) = SelfHolder042.Invoke(RecordStore.Product.Building)
				textParts(ResourceReader.ReadInt32(257304)) = StringTable2.GetString(69588)
				textParts(ResourceReader.ReadInt32(257308)) = SelfHolder042.Invoke(RecordStore.Product.Number)
				textParts(ResourceReader.ReadInt32(257312)) = StringTable2.GetString(69588)
				textParts(ResourceReader.ReadInt32(257316)) = SelfHolder042.Invoke(RecordStore.Product.Apartment)
				textParts(ResourceReader.ReadInt32(257320)) = StringTable2.GetString(130359)
				textParts(ResourceReader.ReadInt32(257324)) = locationText
				ProtectedSelfHolder040.Apply(txtAddress, SharedHolder031.Invoke(textParts))
			Else
				textParts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(257328))
				textParts(ResourceReader.ReadInt32(257332)) = ""
				textParts(ResourceReader.ReadInt32(257336)) = SelfHolder042.Invoke(RecordStore.Product.Street)
				textParts(ResourceReader.ReadInt32(257340)) = StringTable2.GetString(69574)
				textParts(ResourceReader.ReadInt32(257344)) = SelfHolder042.Invoke(RecordStore.Product.Building)
				textParts(ResourceReader.ReadInt32(257348)) = StringTable2.GetString(69581)
				textParts(ResourceReader.ReadInt32(257352)) = SelfHolder042.Invoke(RecordStore.Product.Number)
				textParts(ResourceReader.ReadInt32(257356)) = StringTable2.GetString(69588)
				textParts(ResourceReader.ReadInt32(257360)) = SelfHolder042.Invoke(RecordStore.Product.Apartment)
				textParts(ResourceReader.ReadInt32(257364)) = StringTable2.GetString(130359)
				textParts(ResourceReader.ReadInt32(257368)) = locationText
				ProtectedSelfHolder040.Apply(txtAddress, SharedHolder031.Invoke(textParts))
			End If
		Else
			' Non-foreign layout. Its separator choice does not depend on the Number test.
			textParts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(257372))
			textParts(ResourceReader.ReadInt32(257376)) = ""
			textParts(ResourceReader.ReadInt32(257380)) = RecordStore.Product.Street
			textParts(ResourceReader.ReadInt32(257384)) = StringTable2.GetString(69588)
			textParts(ResourceReader.ReadInt32(257388)) = SelfHolder042.Invoke(RecordStore.Product.Building)
			textParts(ResourceReader.ReadInt32(257392)) = StringTable2.GetString(69588)
			textParts(ResourceReader.ReadInt32(257396)) = SelfHolder042.Invoke(RecordStore.Product.Number)
			textParts(ResourceReader.ReadInt32(257400)) = StringTable2.GetString(69588)
			textParts(ResourceReader.ReadInt32(257404)) = SelfHolder042.Invoke(RecordStore.Product.Apartment)
			textParts(ResourceReader.ReadInt32(257408)) = StringTable2.GetString(130359)
			textParts(ResourceReader.ReadInt32(257412)) = locationText
			ProtectedSelfHolder040.Apply(txtAddress, SharedHolder031.Invoke(textParts))
		End If

		' Or does not short-circuit, so both phone tests run. The append reads txtAddress back
		' through TextConverter, so it must stay after the address assignments or the phone text
		' would be lost when the address is written.
		If If(SlotHolder106.Invoke(RecordStore.Product.Phone1, "", ResourceReader.ReadInt32(257416) <> 0) = ResourceReader.ReadInt32(257420), 1, 0) = ResourceReader.ReadInt32(257424) Or If(SlotHolder106.Invoke(RecordStore.Product.Phone2, "", ResourceReader.ReadInt32(257428) <> 0) = ResourceReader.ReadInt32(257432), 1, 0) = ResourceReader.ReadInt32(257436) Then
			ProtectedSelfHolder040.Apply(txtAddress, InstanceHolder095.Invoke(TextConverter.Apply(txtAddress), StringTable2.GetString(130359), phoneText))
		End If
		' The tax id is copied on every run, whichever branches were taken above.
		ProtectedSelfHolder040.Apply(txtTaxId, DayHolder.Invoke("", RecordStore.Product.TaxId))

		' All values in this block are read from the active document's InvoiceDetail window.
		With ReportContext.ActiveDocument.InvoiceDetail
			ProtectedSelfHolder040.Apply(txtInvoiceNumber, SelfHolder042.Invoke(Holder045.Apply(.txtInvoiceNumber)))
			' The same invoice number feeds the barcode, but it is set through LateBoundTextSetter
			' rather than ProtectedSelfHolder040.
			LateBoundTextSetter.Invoke(bcInvoiceNumber, SelfHolder042.Invoke(Holder045.Apply(.txtInvoiceNumber)))
			ProtectedSelfHolder040.Apply(txtControlNumber, SelfHolder042.Invoke(Holder045.Apply(.txtControlNo)))
			' When SlotHolder078 rejects the order number, the field is set to an empty string
			' rather than skipped, so it never keeps text from an earlier Format run.
			If SlotHolder078.Invoke(PloverHolder.Apply(.txtOrderNo), ResourceReader.ReadInt32(257440), ResourceReader.ReadInt32(257444) <> 0) Then
				ProtectedSelfHolder040.Apply(txtOrderNumber, SelfHolder042.Invoke(Holder045.Apply(.txtOrderNo)))
			Else
				ProtectedSelfHolder040.Apply(txtOrderNumber, "")
			End If
			ProtectedSelfHolder040.Apply(txtSellerCode, DayHolder.Invoke("", SelfHolder042.Invoke(Holder045.Apply(.txtSellerCode))))
			ProtectedSelfHolder040.Apply(txtSellerName, DayHolder.Invoke("", SelfHolder042.Invoke(Holder045.Apply(.txtSellerName))))
			ProtectedSelfHolder040.Apply(txtWarehouse, DayHolder.Invoke("", Holder045.Apply(.txtWarehouseName)))
			' This gate tests txtSellerCode, and txtReference receives the window's txtAddress.
			' When the test fails txtReference is not written at all, unlike txtOrderNumber.
			If SlotHolder078.Invoke(PloverHolder.Apply(.txtSellerCode), ResourceReader.ReadInt32(257448), ResourceReader.ReadInt32(257452) <> 0) Then
				ProtectedSelfHolder040.Apply(txtReference, Holder045.Apply(.txtAddress))
			End If
			ProtectedSelfHolder040.Apply(txtPaymentTerms, DayHolder.Invoke("", Holder045.Apply(.txtPaymentTermsDesc)))
			ProtectedSelfHolder040.Apply(txtCurrency, DayHolder.Invoke("", Holder045.Apply(.txtCurrencyDesc)))
			' The due date passes through DateTextConverter, SelfHolder042 and
			' ValueToDateConverter before InstanceHolder093 formats it with a DateFormat from the
			' resource table. The delivery date below passes its InstanceHolder115 value straight
			' to InstanceHolder093.
			ProtectedSelfHolder040.Apply(txtDueDate, DayHolder.Invoke("", InstanceHolder093.Invoke(ValueToDateConverter.Invoke(SelfHolder042.Invoke(DateTextConverter.Invoke(InstanceHolder115.Apply(.dtpDueDate)))), CType(ResourceReader.ReadInt32(257456), DateFormat))))
			ProtectedSelfHolder040.Apply(txtDeliveryDate, DayHolder.Invoke("", InstanceHolder093.Invoke(InstanceHolder115.Apply(.dtpDeliveryDate), CType(ResourceReader.ReadInt32(257460), DateFormat))))
			ProtectedSelfHolder040.Apply(txtNotes, DayHolder.Invoke("", Holder045.Apply(.txtNotes)))
			' Each check box picks one of two resource flags for Holder009.
			If BoolConverter.Apply(.chkPrintBarcode) Then
				Holder009.Apply(bcInvoiceNumber, ResourceReader.ReadInt32(257464) <> 0)
			Else
				Holder009.Apply(bcInvoiceNumber, ResourceReader.ReadInt32(257468) <> 0)
			End If
			' The text box and label flags are read from separate keys, so nothing forces them to
			' match.
			If BoolConverter.Apply(.chkDueDate) Then
				Holder009.Apply(txtDueDate, ResourceReader.ReadInt32(257472) <> 0)
				Holder009.Apply(lblDueDate, ResourceReader.ReadInt32(257476) <> 0)
			Else
				Holder009.Apply(txtDueDate, ResourceReader.ReadInt32(257480) <> 0)
				Holder009.Apply(lblDueDate, ResourceReader.ReadInt32(257484) <> 0)
			End If
			' Same pattern as the due date, with its own four resource flags for the delivery date
			' text and label.
			If BoolConverter.Apply(.chkDeliveryDate) Then
				Holder009.Apply(txtDeliveryDate, ResourceReader.ReadInt32(257488) <> 0)
				Holder009.Apply(lblDeliveryDate, ResourceReader.ReadInt32(257492) <> 0)
			Else
				Holder009.Apply(txtDeliveryDate, ResourceReader.ReadInt32(257496) <> 0)
				Holder009.Apply(lblDeliveryDate, ResourceReader.ReadInt32(257500) <> 0)
			End If
		End With
	End Sub
End Class
