Imports System.IO
Imports System.Runtime.CompilerServices
Imports System.Runtime.Serialization.Json

''' <summary>
''' JSON helpers of the library, on the DataContractJsonSerializer as in BeldatixNet's SystemHelper.
''' </summary>
Public Module Utility

    Public Interface IJSONSerialisizble
        Function ToJSON() As String
    End Interface

    Public Function SerializeObject(Of T)(ValrebexValue As T) As String
        Dim serializer As New DataContractJsonSerializer(GetType(T))
        Using Stream As New MemoryStream()
            serializer.WriteObject(Stream, ValrebexValue)
            Return Text.Encoding.UTF8.GetString(Stream.ToArray())
        End Using
    End Function

    <Extension()>
    Public Function UnserializeStructObject(Of T)(ValrebexValue As String) As T
        Dim serializer As New DataContractJsonSerializer(GetType(T))
        Using Stream As New MemoryStream(Text.Encoding.UTF8.GetBytes(ValrebexValue))
            Return CType(serializer.ReadObject(Stream), T)
        End Using
    End Function

    ''' <summary>JWT "exp": seconds since 1970-01-01 UTC.</summary>
    Public Function GetExpirationDate(Expiration As Long) As DateTime
        Return DateTimeOffset.FromUnixTimeSeconds(Expiration).UtcDateTime
    End Function
End Module

Public Module UtilityExtensions
    <Extension()>
    Public Function SerializeObject(Of T)(ValrebexValue As T) As String
        Return Utility.SerializeObject(Of T)(ValrebexValue)
    End Function

    ''' <summary>Serves SerializeObject(Of T)(Me) called inside a class.</summary>
    <Extension()>
    Public Function SerializeObject(Of TSelf, T)(Self As TSelf, ValrebexValue As T) As String
        Return Utility.SerializeObject(Of T)(ValrebexValue)
    End Function
End Module
