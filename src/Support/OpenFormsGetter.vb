Namespace Global.Support
Friend NotInheritable Class OpenFormsGetter
    ''' <summary>
    ''' The program's open windows (Application.OpenForms).
    ''' </summary>
    Friend Shared Function Invoke() As FormCollection
        Return Application.OpenForms
    End Function
End Class
End Namespace
