Namespace Ontology.SchemaOrg
    ''' <summary>
    ''' Provides methods for converting UnitCode values into human-readable text or symbol strings.
    ''' </summary>
    ''' <remarks>
    ''' Enables clear translation between standardized unit codes and user-friendly representations 
    ''' for measurement units, supporting both descriptive text and short symbols.
    ''' </remarks>
    Public NotInheritable Class UnitHelper
        ''' <summary>
        ''' Private constructor: the class only has shared members and is never instantiated.
        ''' </summary>
        Private Sub New()
        End Sub
        ''' <summary>
        ''' Converts a UnitCode into a descriptive text.
        ''' </summary>
        ''' <param name="code">The UnitCode to convert.</param>
        ''' <returns>A German text description such as "Kilogramm" or "Stunde" for the given UnitCode.</returns>
        ''' <remarks>
        ''' This method maps UnitCode values to their corresponding text descriptions for improved readability.
        ''' </remarks>
        Public Shared Function UnitCodeToText(ByVal code As UnitCode) As String
            ' Codes not listed fall through to Case Else and return the enum member name, so a new
            ' code still yields some text.
            Select Case code
                Case UnitCode.C62 : Return "Stück"
                Case UnitCode.KGM : Return "Kilogramm"
                Case UnitCode.MTR : Return "Meter"
                Case UnitCode.LTR : Return "Liter"
                Case UnitCode.HUR : Return "Stunde"
                Case UnitCode.MIN : Return "Minute"
                Case UnitCode.SEC : Return "Sekunde"
                Case UnitCode.CEL : Return "Grad Celsius"
                Case UnitCode.KEL : Return "Kelvin"
                ' NAR has a text but no entry in UnitCodeToSymbol, so its symbol is the member
                ' name "NAR".
                Case UnitCode.NAR : Return "Anzahl der Artikel"
                Case UnitCode.MLT : Return "Milliliter"
                Case UnitCode.GRM : Return "Gramm"
                Case UnitCode.M2 : Return "Quadratmeter"
                Case UnitCode.M3 : Return "Kubikmeter"
                Case UnitCode.DMT : Return "Dezimeter"
                Case UnitCode.CMT : Return "Zentimeter"
                Case UnitCode.MMK : Return "Quadratmillimeter"
                Case UnitCode.KWH : Return "Kilowattstunde"
                Case UnitCode.AMP : Return "Ampere"
                Case UnitCode.HLT : Return "Hektoliter"
                Case UnitCode.TNE : Return "Tonne"
                Case UnitCode.DAY : Return "Tag"
                Case UnitCode.MON : Return "Monat"
                Case UnitCode.ANN : Return "Jahr"
                Case Else : Return code.ToString
            End Select
        End Function
        ''' <summary>
        ''' Converts a UnitCode into a short symbol.
        ''' </summary>
        ''' <param name="code">The UnitCode to convert.</param>
        ''' <returns>A symbolic representation such as "kg" or "h" for the given UnitCode.</returns>
        ''' <remarks>
        ''' This method maps UnitCode values to their corresponding short unit symbols for quick reference.
        ''' </remarks>
        Public Shared Function UnitCodeToSymbol(ByVal code As UnitCode) As String
            ' Keep this list in step with UnitCodeToText. Unlisted codes, including NAR, return
            ' the enum member name.
            Select Case code
                Case UnitCode.C62 : Return "Stk"
                Case UnitCode.KGM : Return "kg"
                Case UnitCode.MTR : Return "m"
                Case UnitCode.LTR : Return "l"
                Case UnitCode.HUR : Return "h"
                Case UnitCode.MIN : Return "min"
                Case UnitCode.SEC : Return "s"
                ' "°C", "m²" and "m³" are non-ASCII, so the source file must be saved in an
                ' encoding that keeps these characters.
                Case UnitCode.CEL : Return "°C"
                Case UnitCode.KEL : Return "K"
                Case UnitCode.MLT : Return "ml"
                Case UnitCode.GRM : Return "g"
                Case UnitCode.M2 : Return "m²"
                Case UnitCode.M3 : Return "m³"
                Case UnitCode.DMT : Return "dm"
                Case UnitCode.CMT : Return "cm"
                Case UnitCode.MMK : Return "mm²"
                Case UnitCode.KWH : Return "kWh"
                Case UnitCode.AMP : Return "A"
                Case UnitCode.HLT : Return "hl"
                Case UnitCode.TNE : Return "t"
                Case UnitCode.DAY : Return "d"
                ' Month is "mo" because "m" is already taken by MTR.
                Case UnitCode.MON : Return "mo"
                Case UnitCode.ANN : Return "a"
                Case Else : Return code.ToString
            End Select
        End Function
    End Class
End Namespace
