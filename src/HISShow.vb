''' <summary>
''' The receipt page layouts that the A4 receipt's page setup chooses the paper by: portrait A4/A5,
''' landscape A4 and landscape A5, in the order the other receipts number their paper options.
''' </summary>
Friend Enum HISShow
    PortraitA4A5
    LandscapeA4
    LandscapeA5
End Enum
