Imports System.Reflection

Namespace Global.Support
Friend NotInheritable Class ActiveFormList
    ''' <summary>
    ''' Drops a closed window from the default instances that My.Forms holds, if it is the one held
    ''' there, so that nothing keeps it alive and the next use makes a new one.
    ''' </summary>
    Friend Shared Sub Remove(ByVal window As Form)
        Dim forms As Object = Global.BelriRia.My.MyProject.Forms
        Dim held As FieldInfo = forms.GetType().GetField("m_" & window.GetType().Name)
        If held IsNot Nothing AndAlso held.GetValue(forms) Is window Then held.SetValue(forms, Nothing)
    End Sub
End Class
End Namespace
