''' <summary>
''' Two kinds of required event: account registration and data request.
''' </summary>
Public Enum LorsariaReqwiredEventType
    AccountRegstreation
    DataRequsat
End Enum
