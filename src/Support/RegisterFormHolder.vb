' Holds one shared frmRegister form reference, which stays Nothing until some code assigns it.
Imports BelriRia
Namespace Global.Support
Friend NotInheritable Class RegisterFormHolder
    Friend Shared RegisterForm As Global.BelriRia.frmRegister
End Class
End Namespace
