''' <summary>
''' The program's shared values that the normal-2 receipt reads by name: the receipt print settings
''' (gARSetup), which the report context holds.
''' </summary>
Friend Module GlobalVariablesModule
    Friend ReadOnly Property gARSetup As Object
        Get
            Return Support.ReportContext.ActiveDocument.Settings
        End Get
    End Property
End Module
