' Helpers for text clean-up, date strings built from pieces of a Date, integer code-range
' classifiers, a number-to-words builder, input-language switching, and file and image probes.
' Nearly every literal and threshold is fetched at run time from StringTable2 or ResourceReader,
' so the branches here fix only the structure and the values live in those tables. The helpers
' share no module state. ConvertCharacterSet is the only helper that calls another helper here
' (DigitToWord). The date formatters and GetCurrentDayText all render the Date through
' SlotHolder026 with StringTable2 entry 22572 and then cut integer fields out of that text.
Imports BelriRia
Imports System.Globalization
Imports System.IO

Namespace Global.Support
    Friend Module StringDateHelpers
        Function NormalizeText(ByVal cadena As String) As String
            ' The text is trimmed before any replacement, so the four patterns below never see the
            ' leading or trailing characters that WhiteSpaceTrimmer removes.
            cadena = WhiteSpaceTrimmer.Execute(cadena)
            ' The calls nest, so they run innermost first: patterns 283542, 283563, 283588 and
            ' 283617 are each swapped for the same entry 3422. Each later pattern sees the output
            ' of the earlier ones, so reordering them can change the result when patterns overlap.
            Dim cadena_encriptada As String = TextReplacer.Invoke(TextReplacer.Invoke(TextReplacer.Invoke(TextReplacer.Invoke(cadena, StringTable2.GetString(283542), StringTable2.GetString(3422)), StringTable2.GetString(283563), StringTable2.GetString(3422)), StringTable2.GetString(283588), StringTable2.GetString(3422)), StringTable2.GetString(283617), StringTable2.GetString(3422))
            ' The pattern If(test, 1, 0) = ResourceReader value turns a Boolean into 0 or 1 and
            ' compares it with a stored integer. Whether this branch runs on a match or on a
            ' mismatch therefore depends on entry 144660, not on the code shape. The same idiom
            ' appears throughout the module.
            If If(SlotHolder106.Invoke(Formatter.Invoke(cadena_encriptada, ResourceReader.ReadInt32(144648)), StringTable2.GetString(3422), ResourceReader.ReadInt32(144652) <> 0) = ResourceReader.ReadInt32(144656), 1, 0) = ResourceReader.ReadInt32(144660) Then
                ' Only this branch passes the result through DayHolder a second time with entry
                ' 3422. Otherwise the replaced text is returned as is.
                cadena_encriptada = DayHolder.Invoke(cadena_encriptada, StringTable2.GetString(3422))
            End If
            Return cadena_encriptada
        End Function

        Function FormatDateLong(ByVal fecha As Date) As String
            Dim entrada_al_mes As String = ""
            ' All three fields come from the same SlotHolder026 text of fecha: the first from
            ' QrCodeHolder with a count, the second from a DateCalculator start and length, and
            ' the third from Formatter. Each field is parsed back to Integer, so a non-numeric
            ' slice fails inside TextToIntegerConverter.
            Dim dia_inicial As Integer = TextToIntegerConverter.Invoke(QrCodeHolder.Invoke(SlotHolder026.Invoke(fecha, StringTable2.GetString(22572)), ResourceReader.ReadInt32(144664)))
            Dim dia_final As Integer = TextToIntegerConverter.Invoke(DateCalculator.Invoke(SlotHolder026.Invoke(fecha, StringTable2.GetString(22572)), ResourceReader.ReadInt32(144668), ResourceReader.ReadInt32(144672)))
            Dim semana_actual As Integer
            Dim extras As Integer = TextToIntegerConverter.Invoke(Formatter.Invoke(SlotHolder026.Invoke(fecha, StringTable2.GetString(22572)), ResourceReader.ReadInt32(144676)))
            Dim matriz As String()
            ' Only when extras is above the stored threshold is it shifted by entry 144684 and
            ' round-tripped through text. That branch also uses separator 40116 in place of the
            ' second 40113.
            If extras > ResourceReader.ReadInt32(144680) Then
                ' The offset value is turned into text and parsed back so that semana_actual is
                ' held as an Integer like the other two fields.
                semana_actual = TextToIntegerConverter.Invoke(SelfHolder007.Invoke(extras - ResourceReader.ReadInt32(144684)))
                matriz = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(144688))
                ' Every numeric field goes through the same chain: SelfHolder007 makes text,
                ' DayHolder joins it with entry 19181, and Formatter takes a stored count of that.
                ' Each field's width is therefore set by its own ResourceReader entry.
                matriz(ResourceReader.ReadInt32(144692)) = Formatter.Invoke(DayHolder.Invoke(StringTable2.GetString(19181), SelfHolder007.Invoke(dia_final)), ResourceReader.ReadInt32(144696))
                matriz(ResourceReader.ReadInt32(144700)) = StringTable2.GetString(40113)
                matriz(ResourceReader.ReadInt32(144704)) = Formatter.Invoke(DayHolder.Invoke(StringTable2.GetString(19181), SelfHolder007.Invoke(dia_inicial)), ResourceReader.ReadInt32(144708))
                matriz(ResourceReader.ReadInt32(144712)) = StringTable2.GetString(40116)
                matriz(ResourceReader.ReadInt32(144716)) = Formatter.Invoke(DayHolder.Invoke(StringTable2.GetString(19181), SelfHolder007.Invoke(semana_actual)), ResourceReader.ReadInt32(144720))
                ' SharedHolder031 turns the five-slot array into one string. The slot positions
                ' come from ResourceReader, so the order of fields in the output is set by those
                ' entries.
                entrada_al_mes = SharedHolder031.Invoke(matriz)
            Else
                ' This branch has the same five-slot layout, but extras is used unadjusted and
                ' both separators are entry 40113.
                matriz = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(144724))
                matriz(ResourceReader.ReadInt32(144728)) = Formatter.Invoke(DayHolder.Invoke(StringTable2.GetString(19181), SelfHolder007.Invoke(dia_final)), ResourceReader.ReadInt32(144732))
                matriz(ResourceReader.ReadInt32(144736)) = StringTable2.GetString(40113)
                matriz(ResourceReader.ReadInt32(144740)) = Formatter.Invoke(DayHolder.Invoke(StringTable2.GetString(19181), SelfHolder007.Invoke(dia_inicial)), ResourceReader.ReadInt32(144744))
                matriz(ResourceReader.ReadInt32(144748)) = StringTable2.GetString(40113)
                matriz(ResourceReader.ReadInt32(144752)) = Formatter.Invoke(DayHolder.Invoke(StringTable2.GetString(19181), SelfHolder007.Invoke(extras)), ResourceReader.ReadInt32(144756))
                entrada_al_mes = SharedHolder031.Invoke(matriz)
            End If
            Return entrada_al_mes
        End Function

        ''' <summary>
        ''' This method repeats the non-shifted branch of FormatDateLong without the threshold test.
        ''' It reads its own ResourceReader entries, so changing the entries of one formatter does
        ''' not affect the other.
        ''' </summary>
        Function FormatDateShort(ByVal fecha As Date) As String
            Dim entrada_al_mes As String = ""
            Dim dia_inicial As Integer = TextToIntegerConverter.Invoke(QrCodeHolder.Invoke(SlotHolder026.Invoke(fecha, StringTable2.GetString(22572)), ResourceReader.ReadInt32(144760)))
            Dim dia_final As Integer = TextToIntegerConverter.Invoke(DateCalculator.Invoke(SlotHolder026.Invoke(fecha, StringTable2.GetString(22572)), ResourceReader.ReadInt32(144764), ResourceReader.ReadInt32(144768)))
            Dim extras As Integer = TextToIntegerConverter.Invoke(Formatter.Invoke(SlotHolder026.Invoke(fecha, StringTable2.GetString(22572)), ResourceReader.ReadInt32(144772)))
            Dim matriz As String() = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(144776))
            matriz(ResourceReader.ReadInt32(144780)) = Formatter.Invoke(DayHolder.Invoke(StringTable2.GetString(19181), SelfHolder007.Invoke(dia_final)), ResourceReader.ReadInt32(144784))
            matriz(ResourceReader.ReadInt32(144788)) = StringTable2.GetString(40113)
            matriz(ResourceReader.ReadInt32(144792)) = Formatter.Invoke(DayHolder.Invoke(StringTable2.GetString(19181), SelfHolder007.Invoke(dia_inicial)), ResourceReader.ReadInt32(144796))
            matriz(ResourceReader.ReadInt32(144800)) = StringTable2.GetString(40113)
            matriz(ResourceReader.ReadInt32(144804)) = Formatter.Invoke(DayHolder.Invoke(StringTable2.GetString(19181), SelfHolder007.Invoke(extras)), ResourceReader.ReadInt32(144808))
            entrada_al_mes = SharedHolder031.Invoke(matriz)
            Return entrada_al_mes
        End Function

        Function GetCurrentSecondText() As String
            ' The current date-time is rendered with entry 19164, a Formatter slice is taken, and
            ' that slice is parsed to Integer.
            Dim dia As Integer = TextToIntegerConverter.Invoke(Formatter.Invoke(SlotHolder026.Invoke(CurrentDateTimeReader.Invoke(), StringTable2.GetString(19164)), ResourceReader.ReadInt32(144812)))
            ' A value below the stored threshold is raised by a stored offset, for example value v
            ' below limit T becomes v + K. Values at or above T pass unchanged before being turned
            ' back into text and cut by Formatter.
            If dia < ResourceReader.ReadInt32(144816) Then
                dia = dia + ResourceReader.ReadInt32(144820)
            End If
            Return Formatter.Invoke(SelfHolder007.Invoke(dia), ResourceReader.ReadInt32(144824))
        End Function

        Function GetCurrentDayText() As String
            ' This uses the same entry-22572 rendering as the date formatters but applies it to
            ' the current moment. It returns the DateCalculator slice as text without parsing it.
            Return DateCalculator.Invoke(SlotHolder026.Invoke(CurrentDateTimeReader.Invoke(), StringTable2.GetString(22572)), ResourceReader.ReadInt32(144828), ResourceReader.ReadInt32(144832))
        End Function

        Function IsWeekendDay(ByVal dia_de_la_semana As Integer) As Boolean
            ' This starting value is never returned: Case Else catches every input not matched by
            ' 5 or 0, so each path overwrites resultado.
            Dim resultado As Boolean = ResourceReader.ReadInt32(144836) <> 0
            ' The stored offset is subtracted first, so the cases 5 and 0 refer to the shifted
            ' value, not to the raw argument.
            Select Case dia_de_la_semana - ResourceReader.ReadInt32(144840)
                Case 5
                    resultado = ResourceReader.ReadInt32(144844) <> 0
                Case 0
                    resultado = ResourceReader.ReadInt32(144848) <> 0
                Case Else
                    resultado = ResourceReader.ReadInt32(144852) <> 0
            End Select
            Return resultado
        End Function

        Function IsSignedDigitCode(ByVal mes As Integer) As Boolean
            Dim codigo As Integer = mes
            ' One of two stored integers is chosen by an inclusive range test, and only its low
            ' byte decides the Boolean through And &HFF. For example, a stored 256 gives 256 And
            ' &HFF = 0, which is False, while 1 or 257 give True.
            Dim condicion As Boolean = (If(codigo >= ResourceReader.ReadInt32(144856) AndAlso codigo <= ResourceReader.ReadInt32(144860), ResourceReader.ReadInt32(144868), ResourceReader.ReadInt32(144864)) And &HFF) <> 0
            If condicion Then
                Return ResourceReader.ReadInt32(144872) <> 0
            Else
                ' This is reached only when the range test's selected byte is zero. It then tests
                ' two single codes with the same byte-select idiom, and a third stored value
                ' covers everything else.
                condicion = (If(codigo = ResourceReader.ReadInt32(144876) OrElse codigo = ResourceReader.ReadInt32(144880), ResourceReader.ReadInt32(144888), ResourceReader.ReadInt32(144884)) And &HFF) <> 0
                If condicion Then
                    Return ResourceReader.ReadInt32(144892) <> 0
                Else
                    Return ResourceReader.ReadInt32(144896) <> 0
                End If
            End If
        End Function

        Function IsDelimitedMatch(ByVal mes As Integer, ByVal gestion As String) As Boolean
            Dim val As Boolean = ResourceReader.ReadInt32(144900) <> 0
            Dim codigo As Integer = mes
            ' When this range test's byte is nonzero, none of the inner branches run and the
            ' initial val from entry 144900 is returned.
            Dim condicion As Boolean = (If(codigo >= ResourceReader.ReadInt32(144904) AndAlso codigo <= ResourceReader.ReadInt32(144908), ResourceReader.ReadInt32(144916), ResourceReader.ReadInt32(144912)) And &HFF) <> 0
            If Not condicion Then
                condicion = codigo = ResourceReader.ReadInt32(144920)
                Dim encontrado As Boolean
                If condicion Then
                    ' The position returned for entry 3425 in gestion is masked to an unsigned
                    ' 32-bit value before comparing. A negative result such as -1 becomes
                    ' 4294967295, so it counts as greater than any non-negative threshold.
                    encontrado = (CLng(TextPositionFinder.Invoke(gestion, StringTable2.GetString(3425), CType(ResourceReader.ReadInt32(144924), CompareMethod))) And &HFFFFFFFFL) > (CLng(ResourceReader.ReadInt32(144928)) And &HFFFFFFFFL)
                    If encontrado Then
                        val = ResourceReader.ReadInt32(144932) <> 0
                    End If
                Else
                    ' For codes other than entry 144920, val changes only when the two-code test
                    ' yields a zero byte. A nonzero byte keeps the default.
                    encontrado = (If(codigo = ResourceReader.ReadInt32(144936) OrElse codigo = ResourceReader.ReadInt32(144940), ResourceReader.ReadInt32(144948), ResourceReader.ReadInt32(144944)) And &HFF) <> 0
                    If Not encontrado Then
                        val = ResourceReader.ReadInt32(144952) <> 0
                    End If
                End If
            End If
            Return val
        End Function

        Function IsNumericValue(ByVal mes As Integer, ByVal gestion As String) As Boolean
            Dim val As Boolean = ResourceReader.ReadInt32(144956) <> 0
            ' The character code of mes's text form is compared first. A match returns at once and
            ' skips every check on gestion.
            Dim bisiesto As Boolean = CharacterCodeReader.Invoke(SelfHolder007.Invoke(mes)) = ResourceReader.ReadInt32(144960)
            If bisiesto Then
                Return ResourceReader.ReadInt32(144964) <> 0
            Else
                bisiesto = If(TextContainsChecker.Execute(StringTable2.GetString(283650), SelfHolder007.Invoke(mes)), 1, 0) = ResourceReader.ReadInt32(144968)
                If bisiesto Then
                    val = ResourceReader.ReadInt32(144972) <> 0
                Else
                    Dim primero As Integer
                    ' OrElse short-circuits, so gestion is searched for entry 3425 only when
                    ' IntegerPartReader(mes) equals entry 144976.
                    If IntegerPartReader.Invoke(mes) <> ResourceReader.ReadInt32(144976) OrElse Not TextContainsChecker.Execute(gestion, StringTable2.GetString(3425)) Then
                        primero = ResourceReader.ReadInt32(144980)
                    Else
                        primero = ResourceReader.ReadInt32(144984)
                    End If
                    bisiesto = (primero And &HFF) <> 0
                    If bisiesto Then
                        val = ResourceReader.ReadInt32(144988) <> 0
                    Else
                        Dim segundo As Integer
                        ' As above, TextLengthReader.Invoke(gestion) is evaluated only when the mes
                        ' check matches.
                        If IntegerPartReader.Invoke(mes) <> ResourceReader.ReadInt32(144992) OrElse TextLengthReader.Invoke(gestion) <= ResourceReader.ReadInt32(144996) Then
                            segundo = ResourceReader.ReadInt32(145000)
                        Else
                            segundo = ResourceReader.ReadInt32(145004)
                        End If
                        bisiesto = (segundo And &HFF) <> 0
                        If bisiesto Then
                            val = ResourceReader.ReadInt32(145008) <> 0
                        End If
                    End If
                End If
                ' val from the three inner tests is not returned directly but mapped through one
                ' more pair of stored results. A path that set nothing still yields the mapping of
                ' the default from entry 144956.
                bisiesto = val
                If bisiesto Then
                    Return ResourceReader.ReadInt32(145012) <> 0
                Else
                    Return ResourceReader.ReadInt32(145016) <> 0
                End If
            End If
        End Function

        Function IsWhiteSpaceCode(ByVal mes As Integer) As Boolean
            ' This starting value is never returned, because every branch of the cascade below
            ' assigns val.
            Dim val As Boolean = ResourceReader.ReadInt32(145020) <> 0
            Dim codigo As Integer = mes
            Dim seleccion As Integer
            ' The tests form an ordered cascade, and the first one that fires fixes the result:
            ' first two inclusive ranges plus two single codes, then a third range, then two more
            ' single codes, then the fallback. A code in more than one group gets the result of
            ' the earlier group.
            If (codigo >= ResourceReader.ReadInt32(145024) AndAlso codigo <= ResourceReader.ReadInt32(145028)) OrElse (codigo >= ResourceReader.ReadInt32(145032) AndAlso codigo <= ResourceReader.ReadInt32(145036)) OrElse codigo = ResourceReader.ReadInt32(145040) OrElse codigo = ResourceReader.ReadInt32(145044) Then
                seleccion = ResourceReader.ReadInt32(145052)
            Else
                seleccion = ResourceReader.ReadInt32(145048)
            End If
            Dim condicion As Boolean = (seleccion And &HFF) <> 0
            If condicion Then
                val = ResourceReader.ReadInt32(145056) <> 0
            Else
                condicion = (If(codigo >= ResourceReader.ReadInt32(145060) AndAlso codigo <= ResourceReader.ReadInt32(145064), ResourceReader.ReadInt32(145072), ResourceReader.ReadInt32(145068)) And &HFF) <> 0
                If condicion Then
                    val = ResourceReader.ReadInt32(145076) <> 0
                Else
                    condicion = codigo = ResourceReader.ReadInt32(145080)
                    If condicion Then
                        val = ResourceReader.ReadInt32(145084) <> 0
                    Else
                        condicion = codigo = ResourceReader.ReadInt32(145088)
                        If condicion Then
                            val = ResourceReader.ReadInt32(145092) <> 0
                        Else
                            val = ResourceReader.ReadInt32(145096) <> 0
                        End If
                    End If
                End If
            End If
            Return val
        End Function

        Sub TryReleaseObject(ByVal texto As Object)
            Try
                ' GarbageCollectionRunner runs in Finally, so it runs after either the normal path or the error
                ' path.
                ComObjectReleaser.Invoke(BoxedValueCopier.Invoke(texto))
                ' texto is ByVal, so clearing it drops only this method's own reference. The
                ' caller's variable keeps its value.
                texto = NothingHolder.Payload
            Catch exception As Exception
                ' Any exception from the release is recorded and then cleared here, so no error
                ' reaches the caller.
                ProjectErrorSetter.Invoke(exception)
                texto = NothingHolder.Payload
                ProjectErrorClearer.Execute()
            Finally
                GarbageCollectionRunner.Invoke()
            End Try
        End Sub

        Function ConfirmNonEmpty(ByVal cadena As String) As Boolean
            ' Processes are looked up by the name in cadena and counted. Above the stored
            ' threshold, a message box with stored text, buttons and icon is shown before
            ' returning entry 145112. Otherwise entry 145116 is returned with no prompt.
            If ProcessArrayMeter.GetProcessCount(ProcessesByNameFinder.Invoke(cadena)) > ResourceReader.ReadInt32(145100) Then
                MessageBoxShower.Invoke(StringTable2.GetString(283673), StringTable2.GetString(283776), CType(ResourceReader.ReadInt32(145104), MessageBoxButtons), CType(ResourceReader.ReadInt32(145108), MessageBoxIcon))
                Return ResourceReader.ReadInt32(145112) <> 0
            Else
                Return ResourceReader.ReadInt32(145116) <> 0
            End If
        End Function

        Function ConvertCharacterSet(ByVal Numero_original As String) As String
            Dim partes As Object
            Dim Unidades As String()
            Dim segundo_entro As Boolean = ResourceReader.ReadInt32(145120) <> 0
            Dim posicion As Byte
            Dim tope As Byte
            Dim entero As String
            Dim decimales As String
            Dim completo As String
            Dim entrada_decimal As String
            Dim argumentos As Object()
            ' When the number parsed from the start of the input is below the stored limit,
            ' segundo_entro is set and entry 3428 is removed from the input. The flag is read
            ' again only at the very end, where it decides whether entry 284018 is put in front.
            Dim condicion As Boolean = LeadingNumberParser.Invoke(Numero_original) < ResourceReader.ReadDouble(145124)
            If condicion Then
                segundo_entro = ResourceReader.ReadInt32(145132) <> 0
                Numero_original = TextReplacer.Invoke(Numero_original, StringTable2.GetString(3428), "")
            End If
            completo = String.Empty
            entrada_decimal = ""
            ' Unidades holds per-position suffixes and is indexed by how far a digit sits from the
            ' end of its run. Entry 283791 doubles as the fixed suffix for a single decimal digit,
            ' and 283832 as the suffix appended after the leading run.
            Unidades = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(145136))
            Unidades(ResourceReader.ReadInt32(145140)) = ""
            Unidades(ResourceReader.ReadInt32(145144)) = StringTable2.GetString(283791)
            Unidades(ResourceReader.ReadInt32(145148)) = StringTable2.GetString(283798)
            Unidades(ResourceReader.ReadInt32(145152)) = StringTable2.GetString(283807)
            Unidades(ResourceReader.ReadInt32(145156)) = StringTable2.GetString(283814)
            Unidades(ResourceReader.ReadInt32(145160)) = StringTable2.GetString(283825)
            Unidades(ResourceReader.ReadInt32(145164)) = StringTable2.GetString(283832)
            condicion = If(TextPositionFinder.Invoke(Numero_original, StringTable2.GetString(3425), CType(ResourceReader.ReadInt32(145168), CompareMethod)) = ResourceReader.ReadInt32(145172), 1, 0) = ResourceReader.ReadInt32(145176)
            If condicion Then
                ' When the separator entry 3425 is found, the input is split and each part is
                ' fetched by late-bound indexing. A fresh one-element argument array holds the
                ' index each time. The first part becomes entero through AmountToTextConverter,
                ' and the second part becomes decimales.
                partes = TextSplitter.Invoke(Numero_original, StringTable2.GetString(3425), ResourceReader.ReadInt32(145180), CType(ResourceReader.ReadInt32(145184), CompareMethod))
                argumentos = ObjectArrayFactory.NewObjectArray(ResourceReader.ReadInt32(145188))
                argumentos(ResourceReader.ReadInt32(145192)) = ResourceReader.ReadInt32(145196)
                entero = AmountToTextConverter.Invoke(ValueToDoubleConverter.Invoke(LateIndexReader.Invoke(partes, argumentos, NameList.Names)))
                argumentos = ObjectArrayFactory.NewObjectArray(ResourceReader.ReadInt32(145200))
                argumentos(ResourceReader.ReadInt32(145204)) = ResourceReader.ReadInt32(145208)
                decimales = SharedHolder062.Invoke(LateIndexReader.Invoke(partes, argumentos, NameList.Names))
            Else
                entero = AmountToTextConverter.Invoke(DoubleConverter.Invoke(Numero_original))
                ' Without a separator, the whole input is converted and decimales is set from a
                ' stored integer rendered as text.
                decimales = SelfHolder007.Invoke(ResourceReader.ReadInt32(145212))
            End If
            condicion = If(EmptyStringCheck.Invoke(entero) < ResourceReader.ReadInt32(145216), 1, 0) = ResourceReader.ReadInt32(145220)
            If condicion Then
                ' CByte throws OverflowException when the length minus the offset falls outside 0
                ' to 255. For example, a length below the offset gives a negative value and throws
                ' instead of skipping the loop.
                tope = CByte(EmptyStringCheck.Invoke(entero) - ResourceReader.ReadInt32(145224))
                For posicion = CByte(ResourceReader.ReadInt32(145228)) To tope Step CByte(ResourceReader.ReadInt32(145252))
                    ' Digits equal to the stored double are skipped. Each other digit adds
                    ' DigitToWord's word plus Unidades(tope - posicion), so the suffix depends on
                    ' the digit's distance from tope.
                    condicion = If(DoubleConverter.Invoke(DateCalculator.Invoke(entero, posicion, ResourceReader.ReadInt32(145232))) = ResourceReader.ReadDouble(145236), 1, 0) = ResourceReader.ReadInt32(145244)
                    If condicion Then
                        completo = InstanceHolder095.Invoke(completo, DigitToWord(ByteParser.Invoke(DateCalculator.Invoke(entero, posicion, ResourceReader.ReadInt32(145248)))), Unidades(tope - posicion))
                    End If
                Next
                completo = DayHolder.Invoke(completo, StringTable2.GetString(283832))
            End If
            ' entero is then replaced by the Formatter slice of itself. The second loop measures
            ' suffix positions from the end of that shorter text.
            entero = SelfHolder042.Invoke(Formatter.Invoke(entero, ResourceReader.ReadInt32(145256)))
            For posicion = CByte(ResourceReader.ReadInt32(145260)) To CByte(EmptyStringCheck.Invoke(entero)) Step CByte(ResourceReader.ReadInt32(145284))
                condicion = If(DoubleConverter.Invoke(DateCalculator.Invoke(entero, posicion, ResourceReader.ReadInt32(145264))) = ResourceReader.ReadDouble(145268), 1, 0) = ResourceReader.ReadInt32(145276)
                If condicion Then
                    completo = InstanceHolder095.Invoke(completo, DigitToWord(ByteParser.Invoke(DateCalculator.Invoke(entero, posicion, ResourceReader.ReadInt32(145280)))), Unidades(EmptyStringCheck.Invoke(entero) - posicion))
                End If
            Next
            ' And, not AndAlso, is used here, so both sides are always evaluated. The test
            ' compares a slice of completo with entry 283841, which is DigitToWord's word for 1,
            ' and on a match that slice is swapped for entry 283852.
            condicion = EmptyStringCheck.Invoke(entero) > ResourceReader.ReadInt32(145288) And SlotHolder106.Invoke(Formatter.Invoke(completo, ResourceReader.ReadInt32(145292)), StringTable2.GetString(283841), ResourceReader.ReadInt32(145296) <> 0) = ResourceReader.ReadInt32(145300)
            If condicion Then
                completo = DayHolder.Invoke(DateCalculator.Invoke(completo, ResourceReader.ReadInt32(145304), EmptyStringCheck.Invoke(completo) - ResourceReader.ReadInt32(145308)), StringTable2.GetString(283852))
            End If
            condicion = If(DoubleConverter.Invoke(decimales) = ResourceReader.ReadDouble(145312), 1, 0) = ResourceReader.ReadInt32(145320)
            Dim resultado As Boolean
            If condicion Then
                ' A decimal part of the stored length gets one word with the fixed suffix 283791.
                ' Longer parts repeat the integer loop's per-position suffixes.
                resultado = EmptyStringCheck.Invoke(decimales) = ResourceReader.ReadInt32(145324)
                If resultado Then
                    entrada_decimal = InstanceHolder095.Invoke(entrada_decimal, DigitToWord(ByteParser.Invoke(DateCalculator.Invoke(decimales, ResourceReader.ReadInt32(145328), ResourceReader.ReadInt32(145332)))), StringTable2.GetString(283791))
                Else
                    For posicion = CByte(ResourceReader.ReadInt32(145336)) To CByte(EmptyStringCheck.Invoke(decimales)) Step CByte(ResourceReader.ReadInt32(145360))
                        resultado = If(DoubleConverter.Invoke(DateCalculator.Invoke(decimales, posicion, ResourceReader.ReadInt32(145340))) = ResourceReader.ReadDouble(145344), 1, 0) = ResourceReader.ReadInt32(145352)
                        If resultado Then
                            entrada_decimal = InstanceHolder095.Invoke(entrada_decimal, DigitToWord(ByteParser.Invoke(DateCalculator.Invoke(decimales, posicion, ResourceReader.ReadInt32(145356)))), Unidades(EmptyStringCheck.Invoke(decimales) - posicion))
                        End If
                    Next
                End If
            End If
            ' If no words were produced, completo falls back to entry 283861, which is
            ' DigitToWord's word for 0.
            resultado = SlotHolder106.Invoke(completo, "", ResourceReader.ReadInt32(145364) <> 0) = ResourceReader.ReadInt32(145368)
            If resultado Then
                completo = StringTable2.GetString(283861)
            End If
            resultado = If(DoubleConverter.Invoke(decimales) = ResourceReader.ReadDouble(145372), 1, 0) = ResourceReader.ReadInt32(145380)
            If resultado Then
                ' The decimal words are wrapped between entries 283872 and 283879 only when
                ' decimales passes the stored test. Otherwise the suffix 283892 is appended.
                completo = SharedHolder138.Invoke(completo, StringTable2.GetString(283872), entrada_decimal, StringTable2.GetString(283879))
            Else
                completo = DayHolder.Invoke(completo, StringTable2.GetString(283892))
            End If
            ' Each of the four calls rewrites one stored pattern with its start, count and compare
            ' mode. Later calls see the output of earlier ones, so their order matters.
            completo = FiscalYearHolder.Invoke(completo, StringTable2.GetString(283907), StringTable2.GetString(283791), ResourceReader.ReadInt32(145384), ResourceReader.ReadInt32(145388), CType(ResourceReader.ReadInt32(145392), CompareMethod))
            completo = FiscalYearHolder.Invoke(completo, StringTable2.GetString(283924), StringTable2.GetString(283941), ResourceReader.ReadInt32(145396), ResourceReader.ReadInt32(145400), CType(ResourceReader.ReadInt32(145404), CompareMethod))
            completo = FiscalYearHolder.Invoke(completo, StringTable2.GetString(283956), StringTable2.GetString(283969), ResourceReader.ReadInt32(145408), ResourceReader.ReadInt32(145412), CType(ResourceReader.ReadInt32(145416), CompareMethod))
            completo = FiscalYearHolder.Invoke(completo, StringTable2.GetString(283982), StringTable2.GetString(284001), ResourceReader.ReadInt32(145420), ResourceReader.ReadInt32(145424), CType(ResourceReader.ReadInt32(145428), CompareMethod))
            ' If the text matches the suffix 283892 under the stored test, the zero word 283861 is
            ' put in front of it.
            resultado = SlotHolder106.Invoke(completo, StringTable2.GetString(283892), ResourceReader.ReadInt32(145432) <> 0) = ResourceReader.ReadInt32(145436)
            If resultado Then
                completo = DayHolder.Invoke(StringTable2.GetString(283861), completo)
            End If
            resultado = If(segundo_entro, 1, 0) = ResourceReader.ReadInt32(145440)
            If resultado Then
                Return completo
            Else
                Return DayHolder.Invoke(StringTable2.GetString(284018), completo)
            End If
        End Function

        ''' <summary>
        ''' Only bytes 0 through 9 have cases. Any other value returns String.Empty, so callers that
        ''' join the result silently add nothing for it.
        ''' </summary>
        Function DigitToWord(ByVal numero As Byte) As String
            Dim num_letra As String = String.Empty
            Select Case numero
                Case 0
                    num_letra = StringTable2.GetString(283861)
                Case 1
                    num_letra = StringTable2.GetString(283841)
                Case 2
                    num_letra = StringTable2.GetString(284027)
                Case 3
                    num_letra = StringTable2.GetString(284034)
                Case 4
                    num_letra = StringTable2.GetString(284041)
                Case 5
                    num_letra = StringTable2.GetString(284048)
                Case 6
                    num_letra = StringTable2.GetString(284055)
                Case 7
                    num_letra = StringTable2.GetString(284060)
                Case 8
                    num_letra = StringTable2.GetString(284069)
                Case 9
                    num_letra = StringTable2.GetString(284076)
            End Select
            Return num_letra
        End Function

        Sub ClearInputLanguages()
            ' LanguageSwitcher is called for every installed input language whose culture name
            ' passes the TextContainsChecker test with entry 284085. With several matches it is
            ' called once per match, in enumeration order.
            For Each lang As InputLanguage In InstalledInputLanguagesReader.Invoke()
                If TextContainsChecker.Execute(CultureNameReader.Execute(InputLanguageCultureReader.Execute(lang)), StringTable2.GetString(284085)) Then
                    LanguageSwitcher.Invoke(lang)
                End If
            Next
        End Sub

        Sub ResetInputLanguages()
            ' This is the same loop as ClearInputLanguages. Only the StringTable2 entry used for
            ' the test differs.
            For Each lang As InputLanguage In InstalledInputLanguagesReader.Invoke()
                If TextContainsChecker.Execute(CultureNameReader.Execute(InputLanguageCultureReader.Execute(lang)), StringTable2.GetString(284090)) Then
                    LanguageSwitcher.Invoke(lang)
                End If
            Next
        End Sub

        Function FormatDateDifference(ByVal fecha As Date, ByVal fecha2 As Date) As String
            Dim dias As Integer
            ' The first count, taken with entry 284095, is applied to fecha through DateAdder. The
            ' second count then measures from that shifted date to fecha2, and only this second
            ' count appears in the output. The week settings for both counts come from
            ' ResourceReader.
            Dim meses As Integer = CInt(DateIntervalCounter.Invoke(StringTable2.GetString(284095), fecha, fecha2, CType(ResourceReader.ReadInt32(145452), FirstDayOfWeek), CType(ResourceReader.ReadInt32(145456), FirstWeekOfYear)))
            dias = CInt(DateIntervalCounter.Invoke(StringTable2.GetString(284098), DateAdder.Invoke(StringTable2.GetString(284098), meses, fecha), fecha2, CType(ResourceReader.ReadInt32(145460), FirstDayOfWeek), CType(ResourceReader.ReadInt32(145464), FirstWeekOfYear)))
            ' The same wrapper entries 284101 and 284116 are used in FormatDayDifference, so both
            ' methods return text of the same shape.
            Return InstanceHolder095.Invoke(StringTable2.GetString(284101), SelfHolder007.Invoke(dias), StringTable2.GetString(284116))
        End Function

        Function FormatDayDifference(ByVal fecha As Date, ByVal fecha2 As Date) As String
            Dim entrada_dia As Integer
            ' fecha2 is passed first and fecha second, and only the whole-day component of the
            ' resulting TimeSpan is kept.
            Dim resultado As TimeSpan = DateDifferenceCalculator.Invoke(fecha2, fecha)
            entrada_dia = TimeSpanDaysReader.Invoke(resultado)
            Return InstanceHolder095.Invoke(StringTable2.GetString(284101), SelfHolder007.Invoke(entrada_dia), StringTable2.GetString(284116))
        End Function

        Function FormatMonthName(ByVal fecha As Date) As String
            ' Formatting uses the DateTimeFormatInfo of the culture named by entry 284127, so the
            ' output does not depend on the current thread's culture.
            Dim format As DateTimeFormatInfo = DateTimeFormatGetter.Execute(CultureFactory.Invoke(StringTable2.GetString(284127)))
            Return InstanceHolder095.Invoke(StringTable2.GetString(284138), DateTextFormatter.Invoke(fecha, StringTable2.GetString(284141), format), StringTable2.GetString(284138))
        End Function

        Function CanOpenFile(ByVal path As String) As Boolean
            Dim sw As Boolean = ResourceReader.ReadInt32(145468) <> 0
            ' Only when SlotHolder115 accepts the path is an open attempted. Otherwise the initial
            ' value is returned without touching the file.
            If SlotHolder115.Invoke(path) Then
                Try
                    ' The stream is disposed as soon as it opens, since only the ability to open
                    ' with the stored mode, access and share settings is tested.
                    Using fs As FileStream = FileStreamOpener.Invoke(path, CType(ResourceReader.ReadInt32(145472), FileMode), CType(ResourceReader.ReadInt32(145476), FileAccess), CType(ResourceReader.ReadInt32(145480), FileShare))
                    End Using
                Catch exception As Exception
                    ProjectErrorSetter.Invoke(exception)
                    ' Any failure to open replaces sw with entry 145488. A successful open leaves
                    ' the initial value from entry 145468.
                    sw = ResourceReader.ReadInt32(145488) <> 0
                    ProjectErrorClearer.Execute()
                End Try
            End If
            Return sw
        End Function

        Function IsValidImageFile(ByVal filepath As String) As Boolean
            Dim retval As Boolean
            Try
                ' The image is loaded and disposed at once, since only whether loading succeeds is
                ' checked.
                Using img As Image = SelfHolder013.Invoke(filepath)
                End Using
            Catch ex As OutOfMemoryException
                ProjectErrorSetter.Invoke(ex)
                retval = ResourceReader.ReadInt32(145492) <> 0
                ProjectErrorClearer.Execute()
                Return retval
            End Try
            retval = ResourceReader.ReadInt32(145496) <> 0
            Return retval
        End Function
    End Module
End Namespace
