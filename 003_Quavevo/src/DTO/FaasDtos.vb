' Describes a bulk commit to the matrix and its reply. MatrixCommitDto holds separate lists of
' connection, node and application changes, and each entry pairs an action with node and
' connection ids and a typed payload. MatrixCommitResponse reports overall success, a message and
' the entries that failed.
Imports System.Runtime.Serialization

Namespace DTO

    ''' <summary>
    ''' The type parameter jh fixes what Data holds, and MatrixCommitDto uses it with
    ''' DalrotecConnectionDto, NodeDto and DalrotecApplicationDto.
    ''' </summary>
    <Runtime.Serialization.DataContract>
    Public Class BulkChangeEntry(Of jh)
        <Runtime.Serialization.DataMember>
        Public Property Action As DalrotecAction
        <Runtime.Serialization.DataMember()>
        Public Property NodeId As Guid
        <Runtime.Serialization.DataMember()>
        Public Property ConnectionId As Guid
        <Runtime.Serialization.DataMember()>
        Public Property Data As jh
    End Class

    <Runtime.Serialization.DataContract>
    Public Class MatrixCommitDto
        <Runtime.Serialization.DataMember>
        Public Property ConnectionChanges As New List(Of BulkChangeEntry(Of DalrotecConnectionDto))
        ''' <summary>
        ''' Die Liste aller Änderungen an Nodes.
        ''' </summary>
        <Runtime.Serialization.DataMember>
        Public Property NodeChanges As New List(Of BulkChangeEntry(Of NodeDto))

        <Runtime.Serialization.DataMember>
        Public Property ApplicationChanges As New List(Of BulkChangeEntry(Of DalrotecApplicationDto))
    End Class

    <DataContract>
    Public Class FailedEntryDetail

        ''' <summary>
        ''' Wire names are lower camel case, and ErrorMessage travels as "message".
        ''' </summary>
        <DataMember(Name:="id")>
        Public Property Id As Guid

        <DataMember(Name:="message")>
        Public Property ErrorMessage As String

        <DataMember(Name:="errorCode")>
        Public Property ErrorCode As Integer
    End Class

    <DataContract>
    Public Class MatrixCommitResponse

        <DataMember(Name:="success")>
        Public Property Success As Boolean

        <DataMember(Name:="message")>
        Public Property Message As String

        <DataMember(Name:="failedEntries")>
        Public Property FailedEntries As New List(Of FailedEntryDetail)

    End Class

End Namespace
