Partial Public Class frmProduct
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Puts the window in the mode the caller picked: VIEW locks its fields, NEW opens them.
    ''' </summary>
    Friend Sub wasSelected(ByVal action As Support.enuFormAction)
        SetControlsEnabled(action = Support.enuFormAction.NEW)
    End Sub
End Class
