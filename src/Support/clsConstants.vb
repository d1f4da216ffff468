''' <summary>
''' Texts that the windows share.
''' </summary>
Friend NotInheritable Class clsConstants
    ''' <summary>
    ''' The caption of the message box that shows an error.
    ''' </summary>
    Friend Const CommonExceptionCaption As String = "Error"
End Class
