''' <summary>
''' An OPMODE variable never assigned holds 0, which is ADD.
''' </summary>
Public Enum OPMODE
    ADD = 0
    UPDATE = 1
End Enum
