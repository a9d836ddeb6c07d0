Namespace ELLETO.DirectoryParser
''' <summary>
''' Members are unnumbered, so reordering them shifts every integer value.
''' </summary>
Public Enum TokenType
	AtSign
	OpenBrace
	CloseBrace
	OpenParen
	CloseParen
	Colon
	Identifier
	PathValue
	EndOfFile
End Enum
End Namespace
