' Holds one named criterion and the weight its scores are multiplied by.
Namespace DecisionSupport
Public Class Criterion
    Public Property Name As String
    Public Property Weight As Double
End Class
End Namespace
