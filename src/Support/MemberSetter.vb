Namespace Global.Support
Friend NotInheritable Class MemberSetter
    ''' <summary>
    ''' Stores the value in the member passed by reference; memberName names that member.
    ''' </summary>
    Friend Shared Sub SetValue(ByRef target As String, ByVal memberName As String, ByVal value As String)
        target = value
    End Sub
End Class
End Namespace
