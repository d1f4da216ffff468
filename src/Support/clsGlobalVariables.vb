' Keeps shared, assembly-wide references to a progress bar, report page settings, three forms and
' a type array, each in its own non-inheritable class.
Imports BelriRia
Namespace Global.Support

    Friend NotInheritable Class ProgressBarHolder
        ''' <summary>
        ''' Like every field here, this is Nothing until some code assigns it, and one assignment
        ''' replaces it for all readers.
        ''' </summary>
        Friend Shared ProgressBar As DevComponents.DotNetBar.Controls.ProgressBarX
    End Class

    Friend NotInheritable Class PageSettingsHolder
        Friend Shared PageSettings As DataDynamics.ActiveReports.PageSettings
    End Class

    Friend NotInheritable Class BarcodeMainFormHolder
        Friend Shared BarcodeMainForm As BelriRia.frmBarcodeMain
    End Class

    Friend NotInheritable Class ProductFormHolder
        Friend Shared ProductForm As BelriRia.frmProduct
    End Class

    Friend NotInheritable Class TypeArrayHolder
        Friend Shared TypeArray As System.Type()
    End Class

    Friend NotInheritable Class PrintSlipFormHolder
        Friend Shared PrintSlipForm As BelriRia.frmPrintSlip
    End Class

End Namespace
