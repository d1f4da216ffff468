''' <summary>
''' A settings file of [Section] lines followed by Key=Value lines. Names are matched without
''' regard to case; sections and keys keep the order in which they were read or added.
''' </summary>
Public Class IniFile
    Private ReadOnly _sections As New List(Of IniSection)

    ''' <summary>
    ''' Reads the file. Without append the sections held so far are dropped first; with it, the
    ''' file's values are added to them.
    ''' </summary>
    Public Sub Load(ByVal path As String, ByVal append As Boolean)
        If Not append Then _sections.Clear()
        Dim section As IniSection = Nothing
        For Each rawLine As String In System.IO.File.ReadAllLines(path)
            Dim line As String = rawLine.Trim()
            If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                section = AddSection(line.Substring(1, line.Length - 2).Trim())
            ElseIf section IsNot Nothing AndAlso line.Contains("=") AndAlso Not line.StartsWith(";") Then
                Dim pos As Integer = line.IndexOf("="c)
                section.AddKey(line.Substring(0, pos).Trim()).Value = line.Substring(pos + 1).Trim()
            End If
        Next
    End Sub

    Public Sub Save(ByVal path As String)
        Dim lines As New List(Of String)
        For Each section As IniSection In _sections
            lines.Add("[" & section.Name & "]")
            For Each key As IniKey In section.Keys
                lines.Add(key.Name & "=" & key.Value)
            Next
            lines.Add("")
        Next
        System.IO.File.WriteAllLines(path, lines.ToArray())
    End Sub

    ''' <summary>
    ''' The named section, or Nothing when the file has none.
    ''' </summary>
    Public Function GetSection(ByVal name As String) As IniSection
        Return _sections.Find(Function(s) String.Equals(s.Name, name, StringComparison.OrdinalIgnoreCase))
    End Function

    ''' <summary>
    ''' The named section, added when missing.
    ''' </summary>
    Public Function AddSection(ByVal name As String) As IniSection
        Dim section As IniSection = GetSection(name)
        If section Is Nothing Then
            section = New IniSection(name)
            _sections.Add(section)
        End If
        Return section
    End Function

    ''' <summary>
    ''' Sets the key's value, adding the section and key when missing.
    ''' </summary>
    Public Function SetKeyValue(ByVal sectionName As String, ByVal keyName As String, ByVal value As String) As Boolean
        AddSection(sectionName).AddKey(keyName).Value = value
        Return True
    End Function

    Public Sub WriteString(ByVal sectionName As String, ByVal keyName As String, ByVal value As String)
        SetKeyValue(sectionName, keyName, value)
    End Sub

    Public Class IniSection
        Public ReadOnly Name As String
        Friend ReadOnly Keys As New List(Of IniKey)

        Friend Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        ''' <summary>
        ''' The named key, or Nothing when the section has none.
        ''' </summary>
        Public Function GetKey(ByVal name As String) As IniKey
            Return Keys.Find(Function(k) String.Equals(k.Name, name, StringComparison.OrdinalIgnoreCase))
        End Function

        ''' <summary>
        ''' The named key, added with an empty value when missing.
        ''' </summary>
        Public Function AddKey(ByVal name As String) As IniKey
            Dim key As IniKey = GetKey(name)
            If key Is Nothing Then
                key = New IniKey(name)
                Keys.Add(key)
            End If
            Return key
        End Function
    End Class

    Public Class IniKey
        Public ReadOnly Name As String
        Public Value As String = ""

        Friend Sub New(ByVal name As String)
            Me.Name = name
        End Sub
    End Class
End Class
