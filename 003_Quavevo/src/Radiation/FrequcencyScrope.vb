' Frequency scales from Hz upward, with values 0 to 10.
Namespace Radiation
Public Enum FrequcencyScrope
    Hz = 0
    KHz = 1
    MHz = 2
    GHz = 3
    THz = 4
    PHz = 5
    EHz = 6
    ZHz = 7
    YHz = 8
    BHz = 9
    JHz = 10
End Enum
End Namespace
