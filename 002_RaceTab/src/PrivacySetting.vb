Namespace RaceTab
''' <summary>
''' Who may see a photo album posted to the account service.
''' </summary>
Public Enum PrivacySetting
    [Public] = 0
End Enum
End Namespace
