''' <summary>
''' The kinds of master record that get their own running IDs.
''' </summary>
Public Class EnumMaster
    Public Enum MasterIDs
        SerialMasterId
    End Enum
End Class
