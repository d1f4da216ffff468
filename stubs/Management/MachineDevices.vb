' Part of the stand-in for System.Management (WMI), which Mono does not have: the device classes
' the program asks for, read from this machine (/sys/block, udev's records, /sys/class/dmi/id).
' A value the machine does not give (or gives only to root) is Nothing, as WMI gives null.
Namespace Global.System.Management
    Friend Module MachineDevices
        Private Const DmiFolder As String = "/sys/class/dmi/id/"

        Friend Function Objects(ByVal className As String) As List(Of ManagementObject)
            Select Case If(className, "").ToUpperInvariant()
                Case "WIN32_DISKDRIVE"
                    Return Disks().Select(Function(d, i)
                                              Dim o As New ManagementObject("Win32_DiskDrive", d)
                                              Dim dir As String = "/sys/block/" & IO.Path.GetFileName(d) & "/"
                                              o.Properties("DeviceID") = d
                                              o.Properties("Index") = CUInt(i)
                                              o.Properties("Model") = ReadText(dir & "device/model")
                                              o.Properties("Caption") = o.Properties("Model")
                                              o.Properties("SerialNumber") = DiskSerial(d)
                                              Dim sectors As ULong
                                              o.Properties("Size") = If(ULong.TryParse(ReadText(dir & "size"), sectors), CType(sectors * 512UL, Object), Nothing)
                                              Return o
                                          End Function).ToList()
                Case "WIN32_PHYSICALMEDIA"
                    Return Disks().Select(Function(d)
                                              Dim o As New ManagementObject("Win32_PhysicalMedia", d)
                                              o.Properties("Tag") = d
                                              o.Properties("SerialNumber") = DiskSerial(d)
                                              Return o
                                          End Function).ToList()
                Case "WIN32_BASEBOARD"
                    Return Dmi("Win32_BaseBoard", "Manufacturer", "board_vendor", "Product", "board_name", "SerialNumber", "board_serial", "Version", "board_version")
                Case "WIN32_BIOS"
                    Return Dmi("Win32_BIOS", "Manufacturer", "bios_vendor", "SMBIOSBIOSVersion", "bios_version", "SerialNumber", "product_serial", "ReleaseDate", "bios_date")
                Case Else
                    Throw New ArgumentException("Invalid class", NameOf(className))
            End Select
        End Function

        ''' <summary>
        ''' WQL equality: the property's value as text, compared without regard to case.
        ''' </summary>
        Friend Function Matches(ByVal o As ManagementObject, ByVal propertyName As String, ByVal value As String) As Boolean
            Dim v As Object = Nothing
            Return o.Properties.TryGetValue(propertyName, v) AndAlso v IsNot Nothing AndAlso String.Equals(CStr(v), value, StringComparison.OrdinalIgnoreCase)
        End Function

        ' Block devices backed by a device (not loop, ram or mapper devices), as /dev paths.
        Private Function Disks() As List(Of String)
            If Not IO.Directory.Exists("/sys/block") Then Return New List(Of String)
            Return IO.Directory.GetDirectories("/sys/block").Where(Function(b) IO.Directory.Exists(b & "/device")).Select(Function(b) "/dev/" & IO.Path.GetFileName(b)).OrderBy(Function(d) d, StringComparer.Ordinal).ToList()
        End Function

        ' The disk's serial as the kernel gives it, else as udev recorded it for /dev/disk/by-id.
        Private Function DiskSerial(ByVal device As String) As String
            Dim dir As String = "/sys/block/" & IO.Path.GetFileName(device) & "/"
            Dim serial As String = If(ReadText(dir & "serial"), ReadText(dir & "device/serial"))
            If serial IsNot Nothing Then Return serial
            Dim record As String = ReadText("/run/udev/data/b" & ReadText(dir & "dev"))
            If record Is Nothing Then Return Nothing
            Dim line As String = record.Split(ChrW(10)).FirstOrDefault(Function(l) l.StartsWith("E:ID_SERIAL_SHORT="))
            Return If(line Is Nothing, Nothing, line.Substring(line.IndexOf("="c) + 1).Trim())
        End Function

        ' One object from the firmware's table, given pairs of property name and file name.
        Private Function Dmi(ByVal className As String, ByVal ParamArray pairs As String()) As List(Of ManagementObject)
            Dim result As New List(Of ManagementObject)
            If Not IO.Directory.Exists(DmiFolder) Then Return result
            Dim o As New ManagementObject(className, Nothing)
            For i As Integer = 0 To pairs.Length - 1 Step 2
                o.Properties(pairs(i)) = ReadText(DmiFolder & pairs(i + 1))
            Next
            result.Add(o)
            Return result
        End Function

        Private Function ReadText(ByVal path As String) As String
            Try
                If Not IO.File.Exists(path) Then Return Nothing
                Dim text As String = IO.File.ReadAllText(path).Trim()
                Return If(text = "", Nothing, text)
            Catch ex As Exception When TypeOf ex Is UnauthorizedAccessException OrElse TypeOf ex Is IO.IOException
                Return Nothing
            End Try
        End Function
    End Module
End Namespace
