' Five layers with implicit values 0 to 4, so Inner is the default.
Namespace Miteren.Matrix
Public Enum Layer
    Inner
    Outer
    Sacred
    Network
    Physical

End Enum
End Namespace
