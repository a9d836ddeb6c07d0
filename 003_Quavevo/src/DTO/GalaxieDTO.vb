' Read models for delphinariat and dolphin records. Each carries an integer id, a Guid, a static
' context, an active flag, UTC creation and update times and a Self string.
Namespace DTO
    Public Class DelphinariatDTO
        Public Property DelphinariatId As Integer
        Public Property DelphinariatEntity As Guid
        Public Property Name As String
        Public Property Beschreibung As String
        Public Property AliasName As String
        Public Property HomeNode As String
        Public Property StaticContext As StaticContextDTO
        Public Property IsActive As Boolean
        Public Property CreatedAtUtc As Date
        Public Property UpdatedAtUtc As Date
        Public Property Self As String

    End Class

    Public Class PlushDolphinDto
        Public Property DolphinId As Integer
        Public Property DolphinEntity As Guid
        Public Property Delphinariat As String
        Public Property StaticContext As StaticContextDTO
        Public Property FirstName As String
        Public Property LastName As String
        Public Property Description As String
        Public Property Image As String
        ''' <summary>
        ''' Nullable, so a record without an order holds no value here rather than zero.
        ''' </summary>
        Public Property DisplayOrder As Integer?
        Public Property IsActive As Boolean
        Public Property CreatedAtUtc As Date
        Public Property UpdatedAtUtc As Date

        Public ReadOnly Property FullName As String
            Get
                ' Trim removes the space left by a missing part: FirstName "Flip" with LastName
                ' Nothing gives "Flip", and with both missing the result is an empty string.
                Return $"{Me.FirstName} {Me.LastName}".Trim()
            End Get
        End Property
        Public Property Self As String
    End Class

End Namespace
