Imports System.Drawing
Imports System.Runtime.CompilerServices

Namespace Miteren.Matrix.Amageddon


    ''' <summary>
    ''' Represents a generic symbolic entity used in high-level simulation or ontological modeling.
    ''' Each entity can have arbitrary attributes and is visually color-coded.
    ''' </summary>
    Public Class Entity
        Property Name As String
        ''' <summary>
        ''' Starts empty, so it is never Nothing after construction; keys are case-sensitive.
        ''' </summary>
        Property Attributes As Dictionary(Of String, String) = New Dictionary(Of String, String)

        ''' <summary>
        ''' The color is used to determine the Virotronic Priority of the Entity and also represent them in the Virotronics engine.
        ''' </summary>
        Property Color As Color

        Sub New(name As String, color As Color)
            Me.Name = name
            Me.Color = color
        End Sub
    End Class

    Public Class AmageddonHeuristikEngine

        Private Entities As New List(Of Entity)

        ''' <summary>
        ''' Adds an existing entity into the engine for analysis
        ''' </summary>
        Public Sub AddEntity(entity As Entity)
            ' Stores the entity as given; Nothing and repeated entries are kept.
            Entities.Add(entity)
        End Sub

        ''' <summary>
        ''' Checks if two entities are 'entgegengesetzt' by color.
        ''' In ontological terms, this may mean conflicting truth vectors.
        ''' </summary>
        Public Function DoppelHelix(entityA As Entity, entityB As Entity) As Boolean
            ' Any difference counts as opposite. Color.Equals also compares named state, so
            ' Color.Red and Color.FromArgb(255, 0, 0) count as opposite here, while InterpretColor
            ' treats them alike.
            Return Not (entityA.Color.Equals(entityB.Color))
        End Function

        ''' <summary>
        ''' Boolean XOR - input A is different from input B
        ''' </summary>
        Public Function [XOR](conditionA As Boolean, conditionB As Boolean) As Boolean
            Return conditionA Xor conditionB
        End Function

        ''' <summary>
        ''' Simple string-based trigger introspector.
        ''' This could become part of the recursive script engine.
        ''' </summary>
        Public Function Trigger(keyword As String) As String
            ' Matching ignores case through current-culture ToLower; a Nothing keyword throws
            ' NullReferenceException.
            Select Case keyword.ToLower()
                Case "giftpille"
                    Return "Achtung: Giftpille aktiviert!"
                Case "schlange"
                    Return "Warnung: Schlange erkannt!"
                Case "banane"
                    Return "Hinweis: Banane als Symbol für Anomalie."
                Case Else
                    Return "Kein bekannter Trigger."
            End Select
        End Function

        ''' <summary>
        ''' Returns a symbolic reading based on entity color.
        ''' Can be upgraded to resonance field mapping.
        ''' </summary>
        Public Function InterpretColor(entity As Entity) As String
            ' Compared by ARGB value, so an unnamed colour with the same channels matches; a
            ' different alpha, such as half-transparent yellow, falls to Case Else.
            Select Case entity.Color.ToArgb()
                Case Color.Yellow.ToArgb()
                    Return entity.Name & " steht für Anomalie."
                Case Color.Orange.ToArgb()
                    Return entity.Name & " steht für Gefahr"
                Case Color.Green.ToArgb()
                    Return entity.Name & " steht für Islam."
                Case Color.Blue.ToArgb()
                    Return entity.Name & " steht für Judentum."
                Case Color.Red.ToArgb()
                    Return entity.Name & " steht für Root."
                Case Else
                    Return entity.Name & " hat keine spezielle Farbbedeutung."
            End Select
        End Function


    End Class
End Namespace
