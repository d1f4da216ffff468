' Stand-in for System.Management.ManagementObjectSearcher (WMI), which Mono does not have: it
' answers "SELECT ... FROM Class [WHERE Prop = value [AND ...]]" from this machine's devices.
Namespace Global.System.Management
    ''' <summary>
    ''' The select list is ignored, so all properties come back, unlike WMI; WHERE takes only
    ''' equalities joined by AND.
    ''' </summary>
    Public Class ManagementObjectSearcher
        Private ReadOnly _query As String

        Public Sub New(ByVal queryString As String)
            _query = queryString
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            Dim m As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(If(_query, ""), "^\s*SELECT\s+.+?\s+FROM\s+(\w+)(?:\s+WHERE\s+(.+?))?\s*$", Text.RegularExpressions.RegexOptions.IgnoreCase)
            If Not m.Success Then Throw New ArgumentException("Invalid query", "queryString")
            Dim found As IEnumerable(Of ManagementObject) = MachineDevices.Objects(m.Groups(1).Value)
            If m.Groups(2).Success Then
                For Each condition As String In Text.RegularExpressions.Regex.Split(m.Groups(2).Value, "\s+AND\s+", Text.RegularExpressions.RegexOptions.IgnoreCase)
                    Dim c As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(condition, "^\s*(\w+)\s*=\s*(?:""([^""]*)""|'([^']*)'|(\S+))\s*$")
                    If Not c.Success Then Throw New ArgumentException("Invalid query", "queryString")
                    Dim value As String = c.Groups(2).Value & c.Groups(3).Value & c.Groups(4).Value
                    found = found.Where(Function(o) MachineDevices.Matches(o, c.Groups(1).Value, value)).ToList()
                Next
            End If
            Return New ManagementObjectCollection(found)
        End Function
    End Class
End Namespace
