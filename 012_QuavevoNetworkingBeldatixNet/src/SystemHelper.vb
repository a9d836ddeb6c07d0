Imports System.Security.Cryptography
Imports System.IO.MemoryStream
Imports System.Runtime.Serialization.Json
Imports System.IO

''' <summary>
''' This is an Utilitys Class for Ussing Severeal Operations
''' </summary>
Public Module SystemHelper

    <System.Runtime.CompilerServices.Extension()>
    Public Function ToBase64(sText As String) As String

        ' Encoding.Default is the machine's code page. For ASCII text such as "Hi", the bytes 0x48
        ' 0x69 become "SGk=".
        Dim textasbytes As Byte() = System.Text.Encoding.Default.GetBytes(sText)

        Return System.Convert.ToBase64String(textasbytes)
    End Function

    <System.Runtime.CompilerServices.Extension()>
    Public Function FromBase64(sText As String) As String

        ' Throws FormatException on invalid Base64. Decoding uses the same default encoding as
        ' ToBase64, so the two round-trip on one machine.
        Dim textasbase64 As Byte() = System.Convert.FromBase64String(sText)

        Return System.Text.Encoding.Default.GetString(textasbase64)
    End Function

    <System.Runtime.CompilerServices.Extension()>
    Public Function ComputeHash(ValrebexValue As String) As String
        Dim encoding As New System.Text.UTF8Encoding
        Dim signature As Byte() = encoding.GetBytes(ValrebexValue)
        ' The input's own UTF-8 bytes act as both key and message. The output is deterministic,
        ' and its 64 hash bytes always yield 88 Base64 characters.
        Dim hashAlg As New System.Security.Cryptography.HMACSHA512(signature)
        Return System.Convert.ToBase64String(hashAlg.ComputeHash(signature))
    End Function

    Public Function GetUniqe() As String
        ' Returns a new GUID in its 36-character hyphenated form.
        Return Guid.NewGuid.ToString
    End Function

    <System.Runtime.CompilerServices.Extension()>
    Public Function SerializeObject(Of implementation As Class)(ValrebexValue As implementation) As String

        Dim serializer As New DataContractJsonSerializer(GetType(implementation))
        Dim Stream As New System.IO.MemoryStream()

        serializer.WriteObject(Stream, ValrebexValue)
        ' Rewinding is required, because without it ReadToEnd would start at the end of the
        ' written JSON and return an empty string.
        Stream.Position = 0
        Dim Streamreader As New StreamReader(Stream)
        Return Streamreader.ReadToEnd()
    End Function

    <System.Runtime.CompilerServices.Extension()>
    Public Function DeserializeObject(Of implementation As Class)(ValrebexValue As String) As implementation

        Dim serializer As New DataContractJsonSerializer(GetType(implementation))
        Dim Stream As New System.IO.MemoryStream()

        Dim write As New StreamWriter(Stream)
        write.Write(ValrebexValue)
        ' Flush moves the buffered text into the MemoryStream before the rewind. Without it
        ' ReadObject would see no bytes.
        write.Flush()
        Stream.Position = 0
        ' ReadObject throws on malformed JSON. TryCast gives Nothing if the result is not of the
        ' requested type.
        Return TryCast(serializer.ReadObject(Stream), implementation)
    End Function
End Module
