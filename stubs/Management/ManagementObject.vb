' Stand-in for System.Management.ManagementBaseObject and ManagementObject (WMI), which Mono does
' not have: an object of a device class with its properties, read from this machine.
Namespace Global.System.Management
    Public Class ManagementBaseObject
        Friend ReadOnly Properties As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                Bind()
                If Not Properties.ContainsKey(If(propertyName, "")) Then Throw New ArgumentException("Not found", NameOf(propertyName))
                Return Properties(propertyName)
            End Get
        End Property

        Friend Overridable Sub Bind()
        End Sub
    End Class

    Public Class ManagementObject
        Inherits ManagementBaseObject

        Friend ClassName As String
        ' The disk an object belongs to; objects of one disk are related to each other.
        Friend Device As String
        Private ReadOnly _path As String

        Public Sub New(ByVal path As String)
            _path = path
        End Sub

        Friend Sub New(ByVal className As String, ByVal device As String)
            Me.ClassName = className
            Me.Device = device
        End Sub

        ''' <summary>
        ''' Binds an object made from a path such as Class.Key="value" to the one object of that
        ''' class on this machine whose key property has that value.
        ''' </summary>
        Public Sub [Get]()
            Dim m As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(If(_path, ""), "^(?:[^.=]*:)?(\w+)\.(\w+)\s*=\s*(?:""([^""]*)""|'([^']*)'|(\S+))\s*$")
            If Not m.Success Then Throw New ArgumentException("Invalid object path", "path")
            Dim value As String = m.Groups(3).Value & m.Groups(4).Value & m.Groups(5).Value
            Dim found As ManagementObject = MachineDevices.Objects(m.Groups(1).Value).FirstOrDefault(Function(o) MachineDevices.Matches(o, m.Groups(2).Value, value))
            If found Is Nothing Then Throw New InvalidOperationException("Not found")
            ClassName = found.ClassName
            Device = found.Device
            Properties.Clear()
            For Each p As KeyValuePair(Of String, Object) In found.Properties
                Properties.Add(p.Key, p.Value)
            Next
        End Sub

        Friend Overrides Sub Bind()
            If ClassName Is Nothing Then [Get]()
        End Sub

        ''' <summary>
        ''' The objects of the given class that belong to the same disk as this one.
        ''' </summary>
        Public Function GetRelated(ByVal relatedClass As String) As ManagementObjectCollection
            Bind()
            Return New ManagementObjectCollection(MachineDevices.Objects(relatedClass).Where(Function(o) Device IsNot Nothing AndAlso o.Device = Device))
        End Function
    End Class
End Namespace
