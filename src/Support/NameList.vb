' Stores one shared string array, which stays Nothing until assigned and has no fixed length.
Imports BelriRia
Namespace Global.Support
Friend NotInheritable Class NameList
    Friend Shared Names As String()
End Class
End Namespace
