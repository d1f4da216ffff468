Imports Support

''' <summary>
''' The numbering settings of service codes: the prefix of a temporary code, the last temporary
''' number used and the effective code whose length the running number is padded to. None of them
''' is kept in this source's settings, so each reads as empty.
''' </summary>
Public Class clsMasterSetting
    Public Shared ReadOnly Property getServiceTempPrefix As String
        Get
            Return ""
        End Get
    End Property

    Public Shared ReadOnly Property getServiceTempValue As String
        Get
            Return ""
        End Get
    End Property

    Public Shared ReadOnly Property getServiceEffectiveValue As String
        Get
            Return ""
        End Get
    End Property
End Class
