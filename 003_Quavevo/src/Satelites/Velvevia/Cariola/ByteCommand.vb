' Command codes that each fit in one byte, grouped in steps of 16: link and reset basics from 0,
' modes from 16, RF routing from 32, sync clock from 48, power and gain settings from 64, profiles
' from 80, status reads from 96, and alarms and safe state from 112.
Namespace Satelites.Velvevia.Cariola
Public Enum ByteCommand As Byte
    Nop = 0
    Ping = 1
    Ack = 2
    Nak = 3
    ResetSoft = 4
    ResetRfChain = 5
    EnterBootloader = 6
    HeartbeatEnable = 7
    HeartbeatDisable = 8
    ModeIdle = 16
    ModeStandby = 17
    ModeArmed = 18
    ModeTransmit = 19
    ModeReceive = 20
    ModeLoopback = 21
    ModeCalibrate = 22
    ModeSafe = 23
    RfRouteUplink = 32
    RfRouteDownlink = 33
    RfEnableUplink = 34
    RfDisableUplink = 35
    RfEnableDownlink = 36
    RfDisableDownlink = 37
    RfMuteAll = 38
    RfUnmuteAll = 39
    SyncClockEnable = 48
    SyncClockDisable = 49
    SyncClockLock = 50
    SyncClockFreeRun = 51
    SyncPulse = 52
    SetTxPower = 64
    SetRxGain = 65
    SetAttenuation = 66
    SetPaEnable = 67
    SetLnaEnable = 68
    SelectProfile = 80
    SelectChannel = 81
    ApplyProfile = 82
    SaveProfile = 83
    StatusRequest = 96
    TelemetryRequest = 97
    ReadFaults = 98
    ClearFaults = 99
    ReadTemperature = 100
    ReadRfPower = 101
    TriggerAlarm = 112
    ClearAlarm = 113
    EmergencyStop = 114
    EnterSafeState = 115
    ExitSafeState = 116
    ''' <summary>
    ''' MissionBase, at 128, starts the top half of the byte range, and no member lies above it.
    ''' </summary>
    MissionBase = 128
End Enum
End Namespace
