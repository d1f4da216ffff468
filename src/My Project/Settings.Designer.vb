Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' The program's user settings (Settings.settings). Each one starts at its default value and is
    ''' saved when the program closes.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

#If _MyType = "WindowsForms" Then
        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        Private Shared Sub AutoSaveSettings(sender As Global.System.Object, e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub
#End If

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
#If _MyType = "WindowsForms" Then
                If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("N")>
        Public Property ShortageAlert() As String
            Get
                Return CType(Me("ShortageAlert"), String)
            End Get
            Set(ByVal value As String)
                Me("ShortageAlert") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("N")>
        Public Property LooseQty() As String
            Get
                Return CType(Me("LooseQty"), String)
            End Get
            Set(ByVal value As String)
                Me("LooseQty") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("N")>
        Public Property SerialNo() As String
            Get
                Return CType(Me("SerialNo"), String)
            End Get
            Set(ByVal value As String)
                Me("SerialNo") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("N")>
        Public Property ShowPicture() As String
            Get
                Return CType(Me("ShowPicture"), String)
            End Get
            Set(ByVal value As String)
                Me("ShowPicture") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("N")>
        Public Property NonSaleable() As String
            Get
                Return CType(Me("NonSaleable"), String)
            End Get
            Set(ByVal value As String)
                Me("NonSaleable") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("N")>
        Public Property QtyAddition() As String
            Get
                Return CType(Me("QtyAddition"), String)
            End Get
            Set(ByVal value As String)
                Me("QtyAddition") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("N")>
        Public Property ExpenseItem() As String
            Get
                Return CType(Me("ExpenseItem"), String)
            End Get
            Set(ByVal value As String)
                Me("ExpenseItem") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")>
        Public Property dPlTyp_Landscape() As Integer
            Get
                Return CType(Me("dPlTyp_Landscape"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("dPlTyp_Landscape") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.BelriRia.My.MySettings
            Get
                Return Global.BelriRia.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
