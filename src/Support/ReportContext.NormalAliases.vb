Namespace Global.Support
Partial Friend NotInheritable Class ReportContext
    Partial Friend NotInheritable Class OpenWindows
        ' The print settings under the other names that the normal, tax 5x9, tax A5, 5-layer and
        ' 6-layer receipts read them by: each returns Settings, which holds them.
        Friend ReadOnly Property PrintInfo As Object
            Get
                Return Settings
            End Get
        End Property

        Friend ReadOnly Property PrintOptionsForm As Object
            Get
                Return Settings
            End Get
        End Property
    End Class
End Class
End Namespace
