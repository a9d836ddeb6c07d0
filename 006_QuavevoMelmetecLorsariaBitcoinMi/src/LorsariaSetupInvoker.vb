''' <summary>
''' Receives the user name, API key and secret entered in LorsariaSetup.
''' </summary>
Public Delegate Sub LorsariaSetupInvoker(ByVal User As String, ByVal key As String, ByVal secred As String)
