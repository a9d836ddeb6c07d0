Namespace Miteren.Matrix.Kabbala
''' <summary>
''' Values run from 1 to 10 with no member for 0, so the default value of a Sefirah variable matches
''' no named member. Keep the numbers fixed if they are stored or compared, since each one
''' identifies its member.
''' </summary>
Public Enum Sefirah
    ''' <summary>
    ''' Kether: Krone oder Wille
    ''' </summary>
    ''' <remarks>"GOTT"</remarks>
    Keter = 1
    ''' <summary>
    ''' Chokhmah: Weisheit
    ''' </summary>
    ''' <remarks>"BUCH MIT SIEBEN SIEGELN"</remarks>
    Chokhmah = 2
    ''' <summary>
    ''' Binah: Verständnis
    ''' </summary>
    ''' <remarks>Licht / "EWIGKEIT"</remarks>
    Binah = 3
    ''' <summary>
    ''' Chesed: Gnade oder Großzügigkeit
    ''' </summary>
    ''' <remarks>"GROßE WUNDERTAT"</remarks>
    Chesed = 4
    ''' <summary>
    ''' Gevurah: Kraft
    ''' </summary>
    ''' <remarks>BARMHERZIGKEIT</remarks>
    Gevurah = 5
    ''' <summary>
    ''' Tifereth: Schönheit oder Rechtschaffenheit
    ''' </summary>
    ''' <remarks>"STRENGE GERECHTIGKEIT"</remarks>
    Tiferet = 6
    ''' <summary>
    ''' Netzach: Beständigkeit
    ''' </summary>
    ''' <remarks> "DAS SCHÖNE ODER VORTREFFLICHE"</remarks>
    Netzach = 7
    ''' <summary>
    ''' Hod: Ruhm
    ''' </summary>
    ''' <remarks> Tiefe Abgründe des Lichtes</remarks>
    Hod = 8
    ''' <summary>
    ''' Yesod: die Grundlage
    ''' </summary>
    ''' <remarks> "DIE DECKE" (ZUORDNUNG DES DIE LICHTAUSSTRAHLUNG OHNE VERMITTLUNG UNFÄHIGEN SEPHIROTH)</remarks>
    Yesod = 9
    ''' <summary>
    ''' Malkuth: Das Reich
    ''' </summary>
    ''' <remarks>Leuchtender Thron / "KÖNIGREICH"</remarks>
    Malkuth = 10
End Enum
End Namespace
