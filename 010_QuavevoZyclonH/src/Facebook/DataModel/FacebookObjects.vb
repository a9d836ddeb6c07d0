Imports System.Runtime.Serialization
Imports System.Collections.Generic

Namespace Facebook.DataModel
    ''' <summary>
    ''' Any Graph object: its id and, where the Graph gives one, its name.
    ''' </summary>
    <DataContract()> _
    Public Class FacebookObject
        <DataMember()> _
        Public Property id As String

        <DataMember()> _
        Public Property name As String
    End Class

    <DataContract()> _
    Public Class FacebookPagingCursors
        <DataMember()> _
        Public Property after As String
    End Class

    <DataContract()> _
    Public Class FacebookPagingObject
        <DataMember()> _
        Public Property cursors As FacebookPagingCursors
    End Class

    <DataContract()> _
    Public Class FacebookPlaceObject
        Inherits FacebookObject
    End Class

    <DataContract()> _
    Public Class FacebookAccount
        Inherits FacebookObject
    End Class

    <DataContract()> _
    Public Class FacebookFriendsObject
        Inherits FacebookDataArray
    End Class

    <DataContract()> _
    Public Class FacebookAlbumObject
        Inherits FacebookDataArray
    End Class

    <DataContract()> _
    Public Class FacebookPhotosObject
        Inherits FacebookDataArray
    End Class

    <DataContract()> _
    Public Class FacebookWallEntryObject
        Inherits FacebookObject
        <DataMember()> _
        Public Property message As String

        <DataMember()> _
        Public Property created_time As String

        <DataMember()> _
        Public Property place As FacebookPlaceObject
    End Class

    <DataContract()> _
    Public Class FacebookWallObject
        <DataMember()> _
        Public Property data As New List(Of FacebookWallEntryObject)

        <DataMember()> _
        Public Property paging As FacebookPagingObject
    End Class

    <DataContract()> _
    Public Class FacebookWallCoverObject
    End Class

    <DataContract()> _
    Public Class PageParkingObject
    End Class

    <DataContract()> _
    Public Class Messages
        Inherits FacebookDataArray
    End Class
End Namespace

Namespace Facebook.DataModel.DisgonticDataObjects
    ''' <summary>
    ''' Answer of the Graph's debug_token: the checked token's data.
    ''' </summary>
    <DataContract()> _
    Public Class AccessTokenDebugerPage
        <DataMember()> _
        Public Property data As AccessTokenDebugData
    End Class

    <DataContract()> _
    Public Class AccessTokenDebugData
        <DataMember()> _
        Public Property user_id As String

        <DataMember()> _
        Public Property is_valid As Boolean
    End Class
End Namespace
