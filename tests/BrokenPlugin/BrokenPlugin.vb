' A plug-in whose types can't be loaded: its base class lives in PluginBase.dll, which is not beside it.
Public Class BrokenPlugin
    Inherits PluginBase.PluginBase
End Class
