' Declares a custom attribute for assemblies and classes that carries one public string field.
Imports System
Namespace RustemSoft.Skater
    <AttributeUsageAttribute(AttributeTargets.Assembly Or AttributeTargets.Class)> _
    Public Class Skater_NET_Obfuscator
        Inherits System.Attribute
        Public l As String
    End Class
End Namespace
