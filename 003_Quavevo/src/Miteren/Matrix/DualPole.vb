Namespace Miteren.Matrix
''' <summary>
''' Jennion /Aleksion (Entmagnetisierung/Magnetisierung) sind die 2 pole einer Wellen bewegung   (Wellen -jennion/ teilchen -aleksion).
''' Die Annahme, dass das Universum eine relative Absoluthe qualitatve Matrix besitzt ist eine Annahme, welche der Autor getroffen hat.
''' Es gibt keine Magnetisierung ohne Entmagnetisierung.
''' </summary>
Public Enum DualPole
    ''' <summary>
    ''' Only two members; Jennion is 0 and so is the default value.
    ''' </summary>
    Jennion
    Aleksion

End Enum
End Namespace
