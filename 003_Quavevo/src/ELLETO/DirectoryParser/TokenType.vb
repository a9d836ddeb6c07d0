Namespace ELLETO.DirectoryParser
''' <summary>
''' Members are unnumbered, so reordering them shifts every integer value.
''' </summary>
Public Enum TokenType
  OpenBrace       ' "{"
  CloseBrace      ' "}"
  Colon           ' ":"
  OpenParen       ' "("
  CloseParen      ' ")"
  ''' <summary>
  ''' Produced only right after '@(', holding the raw text up to ')'.
  ''' </summary>
  PathValue       ' z.B. "./path/to/dir/"
  AtSign          ' "@"
  Identifier      ' Any Plaintext (Containter names, keywords, etc.)
  EndOfFile
End Enum
End Namespace
