Namespace Global.Support
Friend NotInheritable Class CheckBoxSelectorHeaderSetter
    ''' <summary>
    ''' Sets whether the check box selector column shows a check box in its header.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal options As DevExpress.XtraGrid.Views.Grid.GridOptionsSelection, ByVal value As DevExpress.Utils.DefaultBoolean)
        options.ShowCheckBoxSelectorInColumnHeader = value
    End Sub
End Class
End Namespace
