''' <summary>
''' Declares an empty class with no members, so it has only Object's behavior.
''' </summary>
Public Class fdKlinika_SimultanusFrame

End Class
