' Unit codes with explicit values 0 to 23, so the stored numbers don't depend on member order; C62
' is the default.
Namespace Ontology.SchemaOrg
Public Enum UnitCode
    C62 = 0
    KGM = 1
    MTR = 2
    LTR = 3
    HUR = 4
    MIN = 5
    SEC = 6
    CEL = 7
    KEL = 8
    NAR = 9
    MLT = 10
    GRM = 11
    M2 = 12
    M3 = 13
    DMT = 14
    CMT = 15
    MMK = 16
    KWH = 17
    AMP = 18
    HLT = 19
    TNE = 20
    DAY = 21
    MON = 22
    ANN = 23
End Enum
End Namespace
