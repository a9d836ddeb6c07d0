' A library that the broken test plug-in needs and that is not shipped beside it.
Public Class PluginBase
End Class
