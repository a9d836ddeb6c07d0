''' <summary>
''' Values are explicit and not in declaration order, so compare members by value, not by position.
''' </summary>
Public Enum ValrebexQuavevoEntityType
    Undefined = -1
    Raw = 0
    Text = 1 'Market SVG-Text
    Image = 2 'Market CaptureFile as Byte()
    KhiraDalrotec = 20
    ValrebexQuavevo = 16
    MichelleQuase = 17
    NodeDefination = 19
    HirachySate = 21
    Verhaltensanalyse = 22
End Enum
