Namespace Global.Support
''' <summary>
''' The shared references that point at a window while it is open: the dialog that a window shows
''' next (ReportContext.ActiveDocument.Instance) and the search window's default instance. A closed
''' window drops them (as a variable set to Nothing; the dialog's caller still holds it until
''' ShowDialog returns), so the next show makes a fresh window whose Load runs again.
''' </summary>
Friend NotInheritable Class FormVariableDeclaration
    Friend Shared Sub DestroyFormRefVariable(ByVal window As Form)
        If ReportContext.ActiveDocument.Instance Is window Then ReportContext.ActiveDocument.Instance = Nothing
    End Sub

    Friend Shared Sub DestroySearchDataFormVariables(ByVal window As Form)
        If Global.BelriRia.My.MyProject.Forms.m_frmSearchData Is window Then Global.BelriRia.My.MyProject.Forms.m_frmSearchData = Nothing
    End Sub
End Class
End Namespace
