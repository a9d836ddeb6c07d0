''' <summary>Marks a form of a plug-in library as a screen of the program, under the given name.</summary>
<AttributeUsage(AttributeTargets.Class)>
Public Class QuavevoApplicationAtribute
    Inherits Attribute

    Public Property Name As String
End Class
