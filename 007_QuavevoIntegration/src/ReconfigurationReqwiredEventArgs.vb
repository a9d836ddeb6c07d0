''' <summary>Event data of IPlugin.ReconfigurationReqwired.</summary>
Public Class ReconfigurationReqwiredEventArgs
    Inherits EventArgs
End Class
