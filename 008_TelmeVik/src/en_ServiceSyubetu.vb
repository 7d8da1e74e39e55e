''' <summary>
''' Office kind codes used to name the care-plan office (43) and the community support centre (46).
''' </summary>
Public Enum en_ServiceSyubetu
    居宅介護支援 = 43
    地域包括支援センター = 46
End Enum
