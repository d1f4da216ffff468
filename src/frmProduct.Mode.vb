Partial Public Class frmProduct

    ''' <summary>
    ''' Puts the window in the mode another window asks for: taking a new product (NEW) or showing
    ''' the one on screen (VIEW), as the edit flag that the save reads.
    ''' </summary>
    Friend Sub wasSelected(ByVal action As Support.enuFormAction)
        _isEditing = (action = Support.enuFormAction.NEW)
    End Sub
End Class
