' Pairs each ByteCommand value with a CommandInfo holding a short display name, a description and
' whether the command carries a parameter byte. The map is one shared dictionary filled once by
' its collection initializer and looked up by enum value. Of the thirteen entries, only
' SetTxPower, SetRxGain, SelectProfile and TelemetryRequest set HasParam to True.
Imports System.Collections.Generic

Namespace Satelites.Velvevia.Cariola
    ''' <summary>
    ''' Container for command metadata (name + description).
    ''' </summary>
    Public NotInheritable Class CommandInfo
        Public ReadOnly Name As String
        Public ReadOnly Description As String
        ''' <summary>
        ''' True means the opcode is meant to be followed by one parameter byte, as in the two-byte
        ''' frame that TransceiverProtocol.BuildFrame produces when a parameter is given.
        ''' </summary>
        Public ReadOnly HasParam As Boolean
        Public Sub New(name As String, description As String, hasParam As Boolean)
            Me.Name = name
            Me.Description = description
            Me.HasParam = hasParam
        End Sub
    End Class

    ''' <summary>
    ''' Canonical command metadata map. Extend the map to add names,
    ''' descriptions, parameter interpretation, etc.
    ''' </summary>
    Public Module ByteCommandMap

        ''' <summary>
        ''' ReadOnly fixes only the field reference, so entries can still be added or replaced at
        ''' run time; indexing with a command that has no entry throws KeyNotFoundException, while
        ''' TryGetValue returns False.
        ''' </summary>
        Public ReadOnly Map As New Dictionary(Of ByteCommand, CommandInfo) From {
            {ByteCommand.Nop, New CommandInfo("NOP", "No operation.", False)},
            {ByteCommand.Ping, New CommandInfo("PING", "Alive check / link test.", False)},
            {ByteCommand.ResetSoft, New CommandInfo("RESET_SOFT", "Soft reset controller.", False)},
            {ByteCommand.ModeTransmit, New CommandInfo("MODE_TX", "Enter transmit mode.", False)},
            {ByteCommand.ModeReceive, New CommandInfo("MODE_RX", "Enter receive mode.", False)},
            {ByteCommand.RfRouteUplink, New CommandInfo("RF_ROUTE_UP", "Route RF OUT to uplink chain.", False)},
            {ByteCommand.RfRouteDownlink, New CommandInfo("RF_ROUTE_DOWN", "Route RF IN from downlink chain.", False)},
            {ByteCommand.SyncClockLock, New CommandInfo("SYNC_LOCK", "Lock to reference clock.", False)},
            {ByteCommand.SetTxPower, New CommandInfo("SET_TX_POWER", "Set TX power. Param: 0..255.", True)},
            {ByteCommand.SetRxGain, New CommandInfo("SET_RX_GAIN", "Set RX gain. Param: 0..255.", True)},
            {ByteCommand.SelectProfile, New CommandInfo("SELECT_PROFILE", "Select profile. Param: profile id.", True)},
            {ByteCommand.TelemetryRequest, New CommandInfo("TEL_REQ", "Telemetry page request. Param: page id.", True)},
            {ByteCommand.EmergencyStop, New CommandInfo("EMERGENCY_STOP", "Immediate RF stop & safe.", False)}
        }

    End Module
End Namespace
