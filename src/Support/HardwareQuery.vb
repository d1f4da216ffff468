' Reads hardware identifiers through WMI searches whose query text comes from StringTable2, with
' counts, indexes and lengths read from ResourceReader. GetSystemSerial takes a property of the
' last object found, trims a prefix from its first split piece and passes it, or a default drive,
' to QueryDeviceProperty. GetCombinedIdentifier parses a number from that same property, runs a
' second search with it and returns a property of the last related object.
Imports BelriRia
Imports System.Management

Namespace Global.Support
Module HardwareQuery
#Region "Public Method"
    Public Function GetSystemSerial() As String
        Dim searcher As ManagementObjectSearcher = New ManagementObjectSearcher(StringTable2.GetString(284162))
        Dim s As String = ""
        Dim names As String() = Nothing
        Dim result As String = ""
        ' Only the last object's value survives the loop; when nothing is found, s stays empty.
        For Each hd As ManagementObject In searcher.Get()
            s = hd(StringTable2.GetString(284233)).ToString
        Next hd
        names = Split(s, StringTable2.GetString(284242), ResourceReader.ReadInt32(145504), CType(ResourceReader.ReadInt32(145508), CompareMethod))
        result = Trim(Left(names(ResourceReader.ReadInt32(145512)), ResourceReader.ReadInt32(145516)))
        ' A prefix that fails the pattern is replaced by the default drive that
        ' QueryDeviceProperty also uses for empty input.
        If result Like StringTable2.GetString(284245) Then
            Return Trim(QueryDeviceProperty(result))
        Else
            Return Trim(QueryDeviceProperty(StringTable2.GetString(284262)))
        End If
    End Function
    Public Function QueryDeviceProperty(ByVal drive As String) As String
        ' In VB a Nothing string compares equal to "", so both cases reach the default.
        If drive = "" Or drive Is Nothing Then
            drive = StringTable2.GetString(284262)
        End If
        Dim searcher As ManagementObject = New ManagementObject(StringTable2.GetString(284265) & drive & StringTable2.GetString(284322))
        ' Get loads the object's properties before the indexer reads one.
        searcher.Get()
        Return searcher(StringTable2.GetString(284327)).ToString()
    End Function
    Public Function GetCombinedIdentifier() As String
        Dim searcher As ManagementObjectSearcher = New ManagementObjectSearcher(StringTable2.GetString(284162))
        Dim style As Integer, num2 As Integer
        Dim s As String = ""
        Dim result As String = ""
        For Each hd As ManagementObject In searcher.Get()
            s = hd(StringTable2.GetString(284233)).ToString
        Next hd
        ' If the marker is absent, IndexOf gives -1, so the start becomes the offset minus one.
        num2 = s.IndexOf(StringTable2.GetString(284364)) + ResourceReader.ReadInt32(145544)
        ' CInt throws when the cut text is not numeric.
        style = CInt(s.Substring(num2, ResourceReader.ReadInt32(145548)))
        searcher = New ManagementObjectSearcher(StringTable2.GetString(284381) & style)
        For Each hd As ManagementObject In searcher.Get()
            For Each related As ManagementObject In hd.GetRelated(StringTable2.GetString(284466))
                result = related(StringTable2.GetString(124523)).ToString
            Next related
        Next hd
        Return result.Trim().Replace(StringTable2.GetString(128657), "")
    End Function
#End Region
End Module
End Namespace
