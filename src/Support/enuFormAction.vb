Namespace Global.Support
''' <summary>
''' The mode a record window is put in: showing a record (VIEW) or taking a new one (NEW).
''' </summary>
Friend Enum enuFormAction
    [NEW]
    VIEW
End Enum
End Namespace
