' One-byte flags, one bit per member, combined with Or.
Namespace Satelites.Velvevia.Cariola
<Flags>
Public Enum ControlFlags As Byte
    None = 0
    Uplink = 1
    Downlink = 2
    TxEnable = 4
    RxEnable = 8
    SyncEnable = 16
    Mute = 32
    Safe = 64
    Alarm = 128
End Enum
End Namespace
