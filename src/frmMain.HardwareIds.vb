Imports System.Management
Imports Support

Partial Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

#Region " WindowsFormImage1070329new1 (Class frmMain)"

    ''' <summary>
    ''' Builds the machine's product code from system management queries and then derives the
    ''' activation code from it. Both fields are overwritten on every call.
    ''' </summary>
    Private Sub CollectHardwareIds()

        Dim strPwr As String()
        Dim intIndex As Integer
        Dim intPos As Integer
        Dim strChar As String
        Dim strInfo As String()
        Dim strDrive As String = ""
        ' The searcher starts from an empty query. It is only enumerated inside a block, after
        ' that block has replaced it.
        Dim oMs As ManagementObjectSearcher = SearcherFactory.Invoke(strDrive)
        ' Both arrays are sized from stored values, and every index used below is also read from
        ' storage. Any index outside those sizes throws at run time.
        strPwr = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(83404))
        strInfo = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(83408))
        Dim cmd1 As ManagementObject
        Dim cmd2 As ManagementObject
        Dim cmd3 As ManagementObject
        Dim cmd4 As ManagementObject
        Dim intLength As Integer

        ' The four query blocks run in this order, and each is entered only when its check on
        ' strPwr passes. That check reads the result left by the earlier blocks, so reordering the
        ' blocks changes which queries run.
        If SlotHolder106.Invoke(strPwr(ResourceReader.ReadInt32(83412)), Nothing, ResourceReader.ReadInt32(83416) <> 0) = ResourceReader.ReadInt32(83420) Then
            strDrive = StringTable2.GetString(178203)
            oMs = SearcherFactory.Invoke(strDrive)
            ' When several objects are returned, each one that passes the check overwrites the
            ' slot, so the last matching object wins.
            For Each cmd1 In KeyHolder.Call(oMs)
                ' Every query reads the same property name, and the value is fetched twice from
                ' the same object.
                If If(CategoryTree.Invoke(SharedHolder062.Invoke(ModuleSlotA.Call(cmd1, StringTable2.GetString(124523)))), 1, 0) = ResourceReader.ReadInt32(83424) Then strPwr(ResourceReader.ReadInt32(83428)) = SharedHolder062.Invoke(ModuleSlotA.Call(cmd1, StringTable2.GetString(124523)))
                ' These three steps run on every returned object, whether or not the slot was just
                ' assigned.
                strPwr(ResourceReader.ReadInt32(83432)) = FiscalYearHolder.Invoke(SelfHolder042.Invoke(strPwr(ResourceReader.ReadInt32(83436))), StringTable2.GetString(128657), "", ResourceReader.ReadInt32(83440), ResourceReader.ReadInt32(83444), CType(ResourceReader.ReadInt32(83448), CompareMethod))
                strPwr(ResourceReader.ReadInt32(83452)) = FiscalYearHolder.Invoke(SelfHolder042.Invoke(strPwr(ResourceReader.ReadInt32(83456))), SelfHolder007.Invoke(ResourceReader.ReadInt32(83460)), "", ResourceReader.ReadInt32(83464), ResourceReader.ReadInt32(83468), CType(ResourceReader.ReadInt32(83472), CompareMethod))
                strPwr(ResourceReader.ReadInt32(83476)) = FiscalYearHolder.Invoke(SelfHolder042.Invoke(strPwr(ResourceReader.ReadInt32(83480))), StringTable2.GetString(3428), "", ResourceReader.ReadInt32(83484), ResourceReader.ReadInt32(83488), CType(ResourceReader.ReadInt32(83492), CompareMethod))
            Next
        End If

        If SlotHolder106.Invoke(strPwr(ResourceReader.ReadInt32(83500)), Nothing, ResourceReader.ReadInt32(83504) <> 0) = ResourceReader.ReadInt32(83508) Then
            strDrive = StringTable2.GetString(178339)
            oMs = SearcherFactory.Invoke(strDrive)
            For Each cmd2 In KeyHolder.Call(oMs)
                If If(CategoryTree.Invoke(SharedHolder062.Invoke(ModuleSlotA.Call(cmd2, StringTable2.GetString(124523)))), 1, 0) = ResourceReader.ReadInt32(83512) Then strPwr(ResourceReader.ReadInt32(83516)) = SharedHolder062.Invoke(ModuleSlotA.Call(cmd2, StringTable2.GetString(124523)))
                strPwr(ResourceReader.ReadInt32(83520)) = FiscalYearHolder.Invoke(SelfHolder042.Invoke(strPwr(ResourceReader.ReadInt32(83524))), StringTable2.GetString(128657), "", ResourceReader.ReadInt32(83528), ResourceReader.ReadInt32(83532), CType(ResourceReader.ReadInt32(83536), CompareMethod))
                strPwr(ResourceReader.ReadInt32(83540)) = FiscalYearHolder.Invoke(SelfHolder042.Invoke(strPwr(ResourceReader.ReadInt32(83544))), SelfHolder007.Invoke(ResourceReader.ReadInt32(83548)), "", ResourceReader.ReadInt32(83552), ResourceReader.ReadInt32(83556), CType(ResourceReader.ReadInt32(83560), CompareMethod))
                strPwr(ResourceReader.ReadInt32(83564)) = FiscalYearHolder.Invoke(SelfHolder042.Invoke(strPwr(ResourceReader.ReadInt32(83568))), StringTable2.GetString(3428), "", ResourceReader.ReadInt32(83572), ResourceReader.ReadInt32(83576), CType(ResourceReader.ReadInt32(83580), CompareMethod))
            Next
        End If

        If SlotHolder106.Invoke(strPwr(ResourceReader.ReadInt32(83588)), Nothing, ResourceReader.ReadInt32(83592) <> 0) = ResourceReader.ReadInt32(83596) Then
            strDrive = StringTable2.GetString(178475)
            oMs = SearcherFactory.Invoke(strDrive)
            For Each cmd3 In KeyHolder.Call(oMs)
                If If(CategoryTree.Invoke(SharedHolder062.Invoke(ModuleSlotA.Call(cmd3, StringTable2.GetString(124523)))), 1, 0) = ResourceReader.ReadInt32(83600) Then strPwr(ResourceReader.ReadInt32(83604)) = SharedHolder062.Invoke(ModuleSlotA.Call(cmd3, StringTable2.GetString(124523)))
                strPwr(ResourceReader.ReadInt32(83608)) = FiscalYearHolder.Invoke(SelfHolder042.Invoke(strPwr(ResourceReader.ReadInt32(83612))), StringTable2.GetString(128657), "", ResourceReader.ReadInt32(83616), ResourceReader.ReadInt32(83620), CType(ResourceReader.ReadInt32(83624), CompareMethod))
                strPwr(ResourceReader.ReadInt32(83628)) = FiscalYearHolder.Invoke(SelfHolder042.Invoke(strPwr(ResourceReader.ReadInt32(83632))), SelfHolder007.Invoke(ResourceReader.ReadInt32(83636)), "", ResourceReader.ReadInt32(83640), ResourceReader.ReadInt32(83644), CType(ResourceReader.ReadInt32(83648), CompareMethod))
                strPwr(ResourceReader.ReadInt32(83652)) = FiscalYearHolder.Invoke(SelfHolder042.Invoke(strPwr(ResourceReader.ReadInt32(83656))), StringTable2.GetString(3428), "", ResourceReader.ReadInt32(83660), ResourceReader.ReadInt32(83664), CType(ResourceReader.ReadInt32(83668), CompareMethod))
            Next
        End If

        If SlotHolder106.Invoke(strPwr(ResourceReader.ReadInt32(83676)), Nothing, ResourceReader.ReadInt32(83680) <> 0) = ResourceReader.ReadInt32(83684) Then
            strDrive = StringTable2.GetString(178611)
            oMs = SearcherFactory.Invoke(strDrive)
            For Each cmd4 In KeyHolder.Call(oMs)
                If If(CategoryTree.Invoke(SharedHolder062.Invoke(ModuleSlotA.Call(cmd4, StringTable2.GetString(124523)))), 1, 0) = ResourceReader.ReadInt32(83688) Then strPwr(ResourceReader.ReadInt32(83692)) = SharedHolder062.Invoke(ModuleSlotA.Call(cmd4, StringTable2.GetString(124523)))
                strPwr(ResourceReader.ReadInt32(83696)) = FiscalYearHolder.Invoke(SelfHolder042.Invoke(strPwr(ResourceReader.ReadInt32(83700))), StringTable2.GetString(128657), "", ResourceReader.ReadInt32(83704), ResourceReader.ReadInt32(83708), CType(ResourceReader.ReadInt32(83712), CompareMethod))
                strPwr(ResourceReader.ReadInt32(83716)) = FiscalYearHolder.Invoke(SelfHolder042.Invoke(strPwr(ResourceReader.ReadInt32(83720))), SelfHolder007.Invoke(ResourceReader.ReadInt32(83724)), "", ResourceReader.ReadInt32(83728), ResourceReader.ReadInt32(83732), CType(ResourceReader.ReadInt32(83736), CompareMethod))
                strPwr(ResourceReader.ReadInt32(83740)) = FiscalYearHolder.Invoke(SelfHolder042.Invoke(strPwr(ResourceReader.ReadInt32(83744))), StringTable2.GetString(3428), "", ResourceReader.ReadInt32(83748), ResourceReader.ReadInt32(83752), CType(ResourceReader.ReadInt32(83756), CompareMethod))
            Next
        End If

        ' This adjustment runs once, after all the queries, on the combined result.
        If SlotHolder106.Invoke(Holder0632.Invoke(strPwr(ResourceReader.ReadInt32(83764))), StringTable2.GetString(178747), ResourceReader.ReadInt32(83768) <> 0) = ResourceReader.ReadInt32(83772) Then strPwr(ResourceReader.ReadInt32(83776)) = DayHolder.Invoke(Holder0632.Invoke(QrCodeHolder.Invoke(strPwr(ResourceReader.ReadInt32(83780)), EmptyStringCheck.Invoke(strPwr(ResourceReader.ReadInt32(83784))) - ResourceReader.ReadInt32(83788))), StringTable2.GetString(178772))
        strPwr(ResourceReader.ReadInt32(83792)) = Holder0632.Invoke(strPwr(ResourceReader.ReadInt32(83796)))
        ' The product code is stored here, before the activation code is built. The later steps
        ' only read strPwr and do not change the stored value.
        MemberSetter.SetValue(_productCode, StringTable2.GetString(178184), strPwr(ResourceReader.ReadInt32(83800)))

        intPos = ResourceReader.ReadInt32(83804)
        ' The length is taken once, so the loop bound stays fixed while strInfo grows.
        intLength = EmptyStringCheck.Invoke(strPwr(ResourceReader.ReadInt32(83808)))
        ' The walk is inclusive of intLength. Only characters that pass the check are appended to
        ' strInfo, so its length can differ from the source.
        Do While intPos <= intLength
            strChar = DateCalculator.Invoke(strPwr(ResourceReader.ReadInt32(83812)), intPos, ResourceReader.ReadInt32(83816))
            If WindowLocator.Invoke(strChar, StringTable2.GetString(178777), CType(ResourceReader.ReadInt32(83820), CompareMethod)) Then strInfo(ResourceReader.ReadInt32(83824)) = DayHolder.Invoke(strInfo(ResourceReader.ReadInt32(83828)), strChar)
            intPos = intPos + ResourceReader.ReadInt32(83832)
        Loop

        ' A short result is extended first, so that the two steps after it work on a string of at
        ' least the stored minimum length.
        If EmptyStringCheck.Invoke(strInfo(ResourceReader.ReadInt32(83836))) < ResourceReader.ReadInt32(83840) Then strInfo(ResourceReader.ReadInt32(83844)) = DayHolder.Invoke(strInfo(ResourceReader.ReadInt32(83848)), StringTable2.GetString(178800))
        strInfo(ResourceReader.ReadInt32(83852)) = QrCodeHolder.Invoke(strInfo(ResourceReader.ReadInt32(83856)), ResourceReader.ReadInt32(83860))
        strInfo(ResourceReader.ReadInt32(83864)) = DateCalculator.Invoke(strInfo(ResourceReader.ReadInt32(83868)), ResourceReader.ReadInt32(83872), ResourceReader.ReadInt32(83876))

        ' The code is cleared so that a second call does not append to the previous result.
        _activationCode = ""
        intIndex = ResourceReader.ReadInt32(83880)
        ' Do...Loop While runs the body at least once, even when the start index is already past
        ' the stored bound.
        Do
            ' Each pass appends two fragments taken from the same index of two strInfo slots,
            ' which interleaves the two strings.
            _activationCode = InstanceHolder095.Invoke(_activationCode, DateCalculator.Invoke(strInfo(ResourceReader.ReadInt32(83884)), intIndex, ResourceReader.ReadInt32(83888)), DateCalculator.Invoke(strInfo(ResourceReader.ReadInt32(83892)), intIndex, ResourceReader.ReadInt32(83896)))
            intIndex = intIndex + ResourceReader.ReadInt32(83900)
        Loop While intIndex <= ResourceReader.ReadInt32(83904)
    End Sub

#End Region

End Class
