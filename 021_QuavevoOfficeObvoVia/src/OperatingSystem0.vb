Imports System.Management

Namespace ROOT.CIMV2
    '''<summary>
    '''Die Klasse Win32_OperatingSystem (ROOT\CIMV2), in der Form der generierten WMI-Klassen (siehe 013 Desktop),
    '''mit den Mitgliedern, die jhWebAdmin verwendet.
    '''</summary>
    Public Class OperatingSystem0
        Inherits System.ComponentModel.Component

        Private PrivateLateBoundObject As ManagementObject = New ManagementObject(Nothing, Nothing, Nothing)

        '<summary>
        'ManagementPath des verwalteten Objekts.
        '</summary>
        Public Property Path() As ManagementPath
            Get
                Return PrivateLateBoundObject.Path
            End Get
            Set
                PrivateLateBoundObject.Path = value
            End Set
        End Property
    End Class
End Namespace
