''' <summary>
''' The names under which the slip window's pieces reach its one report viewer.
''' </summary>
Partial Public Class frmPrintSlip

    Friend ReadOnly Property Viewer1 As DataDynamics.ActiveReports.Viewer.Viewer
        Get
            Return Viewer
        End Get
    End Property

    Friend ReadOnly Property AxViewer1 As DataDynamics.ActiveReports.Viewer.Viewer
        Get
            Return Viewer
        End Get
    End Property

End Class
