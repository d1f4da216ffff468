Namespace Global.Support
''' <summary>
''' The packing session the cash list's packed-items view works on: the pack it lists (PackKey) and
''' whether the bill is only being previewed (Preview), when nothing on it may change.
''' </summary>
Friend NotInheritable Class KeyFields
    Friend Shared PackKey As Long
    Friend Shared Preview As Boolean
End Class
End Namespace
