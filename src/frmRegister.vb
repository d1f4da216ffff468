Imports System.Management

''' <summary>
''' A registration form: it reads stored activation values from the registry and rebuilds a 10-digit
''' machine number from the first serial that WMI reports for the disk media, disk drive, baseboard
''' or BIOS. It checks an all-digit activation key by undoing an arithmetic transform on it and
''' comparing the result with that machine number. Load must set Secret_Key first, because
''' GenerateKey and ValidateSerialKey both cut 10-character windows out of it. ValidateSerialKey
''' reports its verdict in Close_Form, which btnOK_Click reads. Each verdict writes the registry,
''' sets the quiet-mode flag and changes the main window's title.
''' </summary>
Public Class frmRegister
    Inherits DevExpress.XtraEditors.XtraForm

    Public Shared WM_NCLBUTTONDOWN As Integer
    Public Shared HT_CAPTION As Integer
    ''' <summary>
    ''' Holds the machine-derived digit string that a decoded activation key must equal;
    ''' GetHardDiskSerialNumber rebuilds it, and GenerateKey reshapes it.
    ''' </summary>
    Private SubName As String
    Private SubValue As String
    Private IsUnclosable As Boolean
    ''' <summary>
    ''' True after a successful validation, so a later OK press only saves the values again instead
    ''' of validating.
    ''' </summary>
    Private Close_Form As Boolean
    ''' <summary>
    ''' Replaced during Load by a 10-digit string; Mid windows taken from it start at positions 1 to
    ''' 9, so windows that start past position 1 are shorter than 10 characters.
    ''' </summary>
    Private Secret_Key As String
    Private Initial_Vector As String
    ''' <summary>
    ''' Registry subkey that holds the SerialKey, ActivateKey and SoftID values.
    ''' </summary>
    Private mySubValueKey As String = "Software\BelriRia\Register"
    Private bIsService As Boolean = False

    ''' <summary>
    ''' Used with ReleaseCapture in MouseDown to let the user drag the window by its body.
    ''' </summary>
    Public Declare Function SendMessage Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal Msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Public Declare Function ReleaseCapture Lib "user32.dll" () As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmRegister_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
        DontAllowMultiWindowsOnSameID(Me)
    End Sub

    ''' <summary>
    ''' The closed window is already disposed, so its finalizer need not run, as the other windows
    ''' do at the same point.
    ''' </summary>
    Private Sub DontAllowMultiWindowsOnSameID(ByVal window As Form)
        GC.SuppressFinalize(window)
    End Sub

    ''' <summary>
    ''' F10 runs the same path as the OK button, and F12 closes the form.
    ''' </summary>
    Private Sub frmRegister_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F10
                Me.btnOK_Click(sender, e)
            Case Keys.F12
                Close()
        End Select
    End Sub

    Private Sub frmRegister_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        DevExpress.Utils.AppearanceObject.DefaultFont = New Font("Microsoft Sans Serif", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Dim i, j As Integer
        Dim strKey, strResult As String
        Dim strParts(10) As String
        strResult = ""
        ' The key is then rebuilt as 10 digits, one digit for each column, from sums of digits
        ' taken from windows of itself.
        Secret_Key = "00000000000000000000"
        strParts(0) = Secret_Key
        strKey = Mid(Secret_Key, 1, 10)
        ' Each of the first 10 characters becomes a Mid start position; turning '0' into '1' keeps
        ' every start at 1 or more.
        strKey = Replace(strKey, "0", "1", 1, -1, CompareMethod.Binary)
        Dim intSum As Integer
        For i = 1 To 10
            strParts(i) = Mid(Secret_Key, CInt(Mid(strKey, i, 1)), 10)
        Next
        For i = 1 To 10
            For j = 0 To 9
                ' The sum is taken mod 10, so 7 + 5 gives 2. intSum is overwritten on each pass of
                ' j, so only windows 9 and 10 set the digit for each column.
                intSum = CInt(Val(Mid(strParts(j), i, 1)) + Val(Mid(strParts(j + 1), i, 1)))
                If intSum > 9 Then intSum = intSum - 10
            Next
            strResult = strResult & CStr(intSum)
        Next
        For i = 0 To 10
            strParts(i) = ""
        Next
        Secret_Key = ""
        Secret_Key = strResult

        ' An empty stored SerialKey means the form has not registered before, so a machine number
        ' is generated; otherwise the stored activation key is checked again.
        SubName = Support.RegistryHelper.ReadValue(mySubValueKey, "SerialKey", "")
        SubValue = Support.RegistryHelper.ReadValue(mySubValueKey, "ActivateKey", "")
        If SubName = "" Then
            TxtValidationStatus.Text = "NOT REGISTERED"
            GenerateKey()
        Else
            TxtSerialKey.Text = Support.HardwareQuery.GetSystemSerial()
            TxtActivateKey.Text = SubValue
            ValidateSerialKey()
        End If
        TxtActivateKey.Focus()
        Me.Text = "Registration : " & TxtValidationStatus.Text
        GroupBox1.Text = "ACTIVATION KEY (" & TxtValidationStatus.Text & ")"
        ' In quiet mode the activation field starts empty, even when a stored key was loaded.
        If Support.AppFlags.IsQuietMode Then TxtActivateKey.Text = ""
        TxtActivateKey.Focus()
    End Sub

    ''' <summary>
    ''' Turns the machine digits into a randomized number. It prefixes "1" and reverses the digits,
    ''' then subtracts the window at one random position (1 to 9) and adds the window at another.
    ''' Both position digits are appended, so positions 3 and 7 end the result with "37".
    ''' ValidateSerialKey reverses the same steps.
    ''' </summary>
    Private Sub GenerateKey()
        Dim i As Integer
        Dim strLinesActivateKey(1) As String
        Dim intAutoInt(1) As Integer
        GetHardDiskSerialNumber()
        SubName = StrReverse(LTrim("1" & SubName))
        Randomize()
        For i = 0 To 1
            intAutoInt(i) = CInt(Int(9.0! * Rnd() + 1.0!))
            strLinesActivateKey(i) = Mid(Secret_Key, intAutoInt(i), 10)
        Next
        ' Str puts a leading space before a non-negative result, and the Trim below removes it.
        SubName = Str(Val(SubName) - Val(strLinesActivateKey(0)) + Val(strLinesActivateKey(1)))
        SubName = SubName & CStr(intAutoInt(0)) & CStr(intAutoInt(1))
        SubName = Trim(SubName)
        TxtSerialKey.Text = Support.HardwareQuery.GetSystemSerial()
    End Sub

    ''' <summary>
    ''' Tries the WMI classes in order and stops at the first that gives a serial. Within one class,
    ''' a later object with a serial replaces an earlier one. Dashes, zeros and spaces are removed
    ''' from the serial.
    ''' </summary>
    Private Sub GetHardDiskSerialNumber()
        Dim ArrSerials() As String
        Dim b, c As Integer
        Dim strChar As String
        Dim MySerialsArray() As String
        Dim strQueryString As String = ""
        Dim Query As ManagementObjectSearcher = New ManagementObjectSearcher(strQueryString)
        ArrSerials = New String(0) {}
        MySerialsArray = New String(1) {}
        Dim oItem, oItem2, oItem3, oItem4 As ManagementObject
        Dim intLen As Integer

        If ArrSerials(0) = Nothing Then
            strQueryString = "SELECT * FROM Win32_PhysicalMedia"
            Query = New ManagementObjectSearcher(strQueryString)
            For Each oItem In Query.Get()
                If Not String.IsNullOrEmpty(CStr(oItem("SerialNumber"))) Then ArrSerials(0) = CStr(oItem("SerialNumber"))
                ArrSerials(0) = Replace(Trim(ArrSerials(0)), "-", "", 1, -1, CompareMethod.Binary)
                ArrSerials(0) = Replace(Trim(ArrSerials(0)), CStr(0), "", 1, -1, CompareMethod.Binary)
                ArrSerials(0) = Replace(Trim(ArrSerials(0)), " ", "", 1, -1, CompareMethod.Binary)
            Next
        End If

        If ArrSerials(0) = Nothing Then
            strQueryString = "SELECT * FROM Win32_DiskDrive"
            Query = New ManagementObjectSearcher(strQueryString)
            For Each oItem2 In Query.Get()
                If Not String.IsNullOrEmpty(CStr(oItem2("SerialNumber"))) Then ArrSerials(0) = CStr(oItem2("SerialNumber"))
                ArrSerials(0) = Replace(Trim(ArrSerials(0)), "-", "", 1, -1, CompareMethod.Binary)
                ArrSerials(0) = Replace(Trim(ArrSerials(0)), CStr(0), "", 1, -1, CompareMethod.Binary)
                ArrSerials(0) = Replace(Trim(ArrSerials(0)), " ", "", 1, -1, CompareMethod.Binary)
            Next
        End If

        If ArrSerials(0) = Nothing Then
            strQueryString = "SELECT * FROM Win32_BaseBoard"
            Query = New ManagementObjectSearcher(strQueryString)
            For Each oItem3 In Query.Get()
                If Not String.IsNullOrEmpty(CStr(oItem3("SerialNumber"))) Then ArrSerials(0) = CStr(oItem3("SerialNumber"))
                ArrSerials(0) = Replace(Trim(ArrSerials(0)), "-", "", 1, -1, CompareMethod.Binary)
                ArrSerials(0) = Replace(Trim(ArrSerials(0)), CStr(0), "", 1, -1, CompareMethod.Binary)
                ArrSerials(0) = Replace(Trim(ArrSerials(0)), " ", "", 1, -1, CompareMethod.Binary)
            Next
        End If

        If ArrSerials(0) = Nothing Then
            strQueryString = "SELECT * FROM Win32_BIOS"
            Query = New ManagementObjectSearcher(strQueryString)
            For Each oItem4 In Query.Get()
                If Not String.IsNullOrEmpty(CStr(oItem4("SerialNumber"))) Then ArrSerials(0) = CStr(oItem4("SerialNumber"))
                ArrSerials(0) = Replace(Trim(ArrSerials(0)), "-", "", 1, -1, CompareMethod.Binary)
                ArrSerials(0) = Replace(Trim(ArrSerials(0)), CStr(0), "", 1, -1, CompareMethod.Binary)
                ArrSerials(0) = Replace(Trim(ArrSerials(0)), " ", "", 1, -1, CompareMethod.Binary)
            Next
        End If

        ' The literal "DEFAULT STRING" has its last character replaced by "0" and becomes "DEFAULT
        ' STRIN0".
        If UCase(ArrSerials(0)) = "DEFAULT STRING" Then ArrSerials(0) = UCase(Strings.Left(ArrSerials(0), Len(ArrSerials(0)) - 1)) & "0"
        ArrSerials(0) = UCase(ArrSerials(0))
        TxtSerialHDD.Text = UCase(ArrSerials(0))

        intLen = Len(ArrSerials(0))
        ' Keeps only the characters that match "#", which are the digits.
        For c = 1 To intLen
            strChar = Mid(ArrSerials(0), c, 1)
            If strChar Like "#" Then MySerialsArray(0) = MySerialsArray(0) & strChar
        Next
        ' Pads short digit runs and then cuts to exactly 10, so "1234" becomes "1234000000".
        If Len(MySerialsArray(0)) < 10 Then MySerialsArray(0) = MySerialsArray(0) & "0000000000"
        MySerialsArray(0) = Strings.Left(MySerialsArray(0), 10)
        MySerialsArray(1) = Mid(MySerialsArray(0), 6, 5)

        ' Interleaves the first and second halves, so "1234567890" becomes "1627384950".
        SubName = ""
        For b = 1 To 5
            SubName = SubName & Mid(MySerialsArray(0), b, 1) & Mid(MySerialsArray(1), b, 1)
        Next
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim strKey As String
        Dim i As Integer
        Dim intLen As Integer
        ' An empty or blank key does nothing.
        If Len(Trim(TxtActivateKey.Text)) = 0 Or Trim(TxtActivateKey.Text) = "" Then
        Else
            strKey = Trim(TxtActivateKey.Text)
            intLen = Len(strKey)
            ' Any character outside ASCII 48 to 57 rejects the whole key before validation starts.
            For i = 1 To intLen
                If Asc(Mid(strKey, i, 1)) < 48 Or Asc(Mid(strKey, i, 1)) > 57 Then
                    MessageBox.Show("The activation key must contain digits only.", "Register", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            Next
            SubValue = TxtActivateKey.Text
            ' The first press validates the key, and a failure clears all three registry values
            ' and turns on quiet mode. After a success, a press only writes the current fields
            ' again.
            If Not Close_Form Then
                ValidateSerialKey()
                If Not Close_Form Then
                    MessageBox.Show("Invalid activation key.", "Registration", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Support.RegistryHelper.WriteValue(mySubValueKey, "SerialKey", "")
                    Support.RegistryHelper.WriteValue(mySubValueKey, "ActivateKey", "")
                    Support.RegistryHelper.WriteValue(mySubValueKey, "SoftID", "")
                    btnOK.Enabled = True
                    TxtActivateKey.Focus()
                    Support.AppFlags.IsQuietMode = True
                End If
            Else
                Support.RegistryHelper.WriteValue(mySubValueKey, "SerialKey", TxtSerialKey.Text)
                Support.RegistryHelper.WriteValue(mySubValueKey, "ActivateKey", TxtActivateKey.Text)
                Support.RegistryHelper.WriteValue(mySubValueKey, "SoftID", UCase(TxtSerialHDD.Text))
                Support.AppFlags.IsQuietMode = False
                btnOK.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Decodes the activation key in reverse order from GenerateKey. The first two digits pick
    ''' windows to add and to subtract. The last two digits of that result pick two more windows, to
    ''' subtract and to add once those two digits are removed. The result is padded to 10 digits and
    ''' compared with the machine number.
    ''' </summary>
    Private Sub ValidateSerialKey()
        Dim a As Integer
        Dim strLines(3) As String
        Dim intDigits(3) As Integer
        Dim strKey As String = TxtActivateKey.Text
        ' When the key is empty, strKey stays empty and SubName is not rebuilt, so the check below
        ' compares against SubName as it stands.
        If strKey = "" Then
            TxtValidationStatus.Text = "NOT REGISTERED"
        Else
            ' The first two characters must be digits 1 to 9, because each is used as a Mid start
            ' position.
            intDigits(0) = CInt(Mid(strKey, 1, 1))
            intDigits(1) = CInt(Mid(strKey, 2, 1))
            strKey = Strings.Right(strKey, Len(strKey) - 2)
            strLines(0) = Mid(Secret_Key, intDigits(0), 10)
            strLines(1) = Mid(Secret_Key, intDigits(1), 10)
            strKey = Str(Val(strKey) + Val(strLines(0)) - Val(strLines(1)))
            ' The last two characters of the Str result are digits even when Str adds a leading
            ' space.
            intDigits(2) = CInt(Mid(strKey, Len(strKey) - 1, 1))
            intDigits(3) = CInt(Mid(strKey, Len(strKey), 1))
            For a = 2 To 3
                strLines(a) = Mid(Secret_Key, intDigits(a), 10)
            Next
            strKey = Mid(strKey, 1, Len(strKey) - 2)
            strKey = CStr(Val(strKey) - Val(strLines(2)) + Val(strLines(3)))
            strKey = RTrim(strKey)
            ' Adds leading zeros to match the fixed 10-digit SubName, so "12345" becomes
            ' "0000012345".
            If Len(strKey) < 10 Then
                Do Until Len(strKey) = 10
                    strKey = "0" & strKey
                Loop
            End If
            ' Rebuilds SubName from the current hardware, so the key is checked against this
            ' machine.
            GetHardDiskSerialNumber()
        End If

        If strKey = SubName Then
            Close_Form = True
        Else
            Close_Form = False
        End If

        ' A success stores all three values, locks both fields and marks the main window as
        ' registered.
        If Close_Form Then
            TxtValidationStatus.Text = "REGISTERED"
            Support.RegistryHelper.WriteValue(mySubValueKey, "SerialKey", TxtSerialKey.Text)
            Support.RegistryHelper.WriteValue(mySubValueKey, "ActivateKey", TxtActivateKey.Text)
            Support.RegistryHelper.WriteValue(mySubValueKey, "SoftID", UCase(TxtSerialHDD.Text))
            TxtSerialKey.ReadOnly = True
            TxtActivateKey.ReadOnly = True
            btnOK.Enabled = False
            MessageBox.Show("Registration completed successfully.", "Registration", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Takes the first four characters of the product version, so the version string needs
            ' at least four characters.
            My.Forms.frmMain.Text = "Registered Version (v" & Application.ProductVersion.Substring(0, 4) & ")"
            Support.AppFlags.IsQuietMode = False
        Else
            Support.AppFlags.IsQuietMode = True
            TxtValidationStatus.Text = "NOT REGISTERED"
            Support.RegistryHelper.WriteValue(mySubValueKey, "SerialKey", TxtSerialKey.Text)
            Support.RegistryHelper.WriteValue(mySubValueKey, "ActivateKey", "")
            Support.RegistryHelper.WriteValue(mySubValueKey, "SoftID", "")
            btnOK.Enabled = True
            TxtSerialKey.ReadOnly = True
            TxtActivateKey.ReadOnly = False
            My.Forms.frmMain.Text = "Unregistered Version (v" & Application.ProductVersion.Substring(0, 4) & ")"
        End If
        TxtValidationStatus.Refresh()
        Me.Text = "Registration : " & TxtValidationStatus.Text
        GroupBox1.Text = "ACTIVATION KEY (" & TxtValidationStatus.Text & ")"
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmRegister_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseDown
        If e.Button = MouseButtons.Left Then
            ReleaseCapture()
            ' Sends WM_NCLBUTTONDOWN (&HA1) with HTCAPTION (2), so Windows moves the form as if
            ' its caption bar were dragged.
            SendMessage(Handle, &HA1, 2, 0)
        End If
    End Sub

    Private Sub OnTxtKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TxtActivateKey.KeyPress
        ' Character 22 is Ctrl+V, so pasting into the activation field is blocked.
        If AscW(e.KeyChar) = 22 Then
            e.Handled = True
            MessageBox.Show("Pasting is not allowed here.")
        Else
            ' Any other key is suppressed whenever the helper returns True for its character code.
            e.Handled = Support.StringDateHelpers.IsSignedDigitCode(AscW(e.KeyChar))
        End If
    End Sub
End Class
