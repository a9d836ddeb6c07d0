' Value type describing one Cariola frame in one of two wire forms: an opcode with an optional
' parameter byte, or a flags byte. The private constructor leaves the two factory functions as the
' only way to build a filled instance.
Namespace Satelites.Velvevia.Cariola

    ''' <summary>
    ''' Kapselt ein Cariola-Byteframe, d.h. ein Command plus ggf. Param.
    ''' </summary>
    Public Structure CariolaCommand
        Public ReadOnly Kind As CommandWireKind
        Public ReadOnly Opcode As ByteCommand
        Public ReadOnly Flags As ControlFlags
        ''' <summary>
        ''' Nothing means the opcode travels without a parameter byte.
        ''' </summary>
        Public ReadOnly Param As Byte?

        Private Sub New(kind As CommandWireKind, opcode As ByteCommand, flags As ControlFlags, param As Byte?)
            Me.Kind = kind
            Me.Opcode = opcode
            Me.Flags = flags
            Me.Param = param
        End Sub

        Public Shared Function FromOpcode(ByVal cmd As ByteCommand, Optional ByVal param As Byte? = Nothing) As CariolaCommand
            Return New CariolaCommand(CommandWireKind.Opcode, cmd, ControlFlags.None, param)
        End Function

        ''' <summary>
        ''' Opcode is fixed to Nop and Param to Nothing, so only Flags carries meaning.
        ''' </summary>
        Public Shared Function FromFlags(ByVal flags As ControlFlags) As CariolaCommand
            Return New CariolaCommand(CommandWireKind.FlagsByte, ByteCommand.Nop, flags, Nothing)
        End Function

    End Structure
End Namespace
