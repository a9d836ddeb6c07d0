Imports System.Configuration

''' <summary>Test helper: the My.Settings of a part (Friend there), to point its addresses at a stand-in.</summary>
Public Module PartSettings
    Public Function [Of](anyTypeOfPart As Type) As ApplicationSettingsBase
        Dim settings = anyTypeOfPart.Assembly.GetTypes().Single(Function(t) t.FullName.EndsWith(".My.MySettings"))
        Return CType(settings.GetProperty("Default").GetValue(Nothing), ApplicationSettingsBase)
    End Function
End Module
