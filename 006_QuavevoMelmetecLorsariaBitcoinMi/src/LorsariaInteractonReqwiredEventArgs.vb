' Carries a LorsariaReqwiredEventType and a LorsariaRequstProtocol together as event data for
' handlers; neither property is validated.
Imports Quavevo.Velvevia
Public Class LorsariaInteractonReqwiredEventArgs
    Inherits EventArgs
    Public Property ReqwiredType As LorsariaReqwiredEventType
    Public Property LorsariaDataRequst As LorsariaRequstProtocol
End Class
