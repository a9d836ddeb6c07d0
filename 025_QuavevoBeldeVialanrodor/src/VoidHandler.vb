''' <summary>
''' Parameterloser Aufruf, wie ihn Form1 ("dissalow") baut und auslöst.
''' </summary>
Public Delegate Sub VoidHandler()
