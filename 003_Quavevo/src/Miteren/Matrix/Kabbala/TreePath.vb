' Numbers the twenty-two Hebrew letters from Aleph to Tav as 1 to 22, so no member has the default
' value 0.
Namespace Miteren.Matrix.Kabbala
Public Enum TreePath

    Aleph = 1

    Bet = 2

    Gimel = 3

    Dalet = 4

    He = 5

    Vav = 6

    Zayin = 7

    Chet = 8


    Tet = 9


    Yod = 10

    Kaf = 11

    Lamed = 12

    Mem = 13

    Nun = 14

    Samekh = 15

    Ayin = 16

    Pe = 17

    Tsadi = 18

    Qof = 19

    Resh = 20

    Shin = 21


    Tav = 22
End Enum
End Namespace
