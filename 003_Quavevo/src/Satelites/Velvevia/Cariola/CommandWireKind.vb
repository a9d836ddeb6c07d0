' Two wire kinds, with Opcode as the default value 0.
Namespace Satelites.Velvevia.Cariola
Public Enum CommandWireKind
    Opcode = 0
    FlagsByte = 1
End Enum
End Namespace
