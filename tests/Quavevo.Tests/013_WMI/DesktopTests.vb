Imports System.Management
Imports Quavevo.Quavevo31Main.ROOT.CIMV2

Public Class DesktopTests
    Private Shared ReadOnly Profile As String = Environment.MachineName & "\" & Environment.UserName

    ' GetInstances lists this machine's user profiles with their desktop settings.
    <Fact>
    Public Sub GetInstancesListsProfilesWithProperties()
        Dim mine = Desktop.GetInstances().Cast(Of Desktop)().Single(Function(d) d.Name = Profile)
        Assert.Equal("Win32_Desktop", mine.ManagementClassName)
        Assert.False(mine.IsCursorBlinkRateNull)
        Assert.Equal(600UI, mine.ScreenSaverTimeout)
        Assert.True(mine.SystemProperties.PATH.EndsWith("Win32_Desktop.Name=""" & Profile & """"))
    End Sub

    ' A WHERE condition filters; a key name binds one instance.
    <Fact>
    Public Sub ConditionFiltersAndKeyNameBinds()
        Dim found = Desktop.GetInstances("Name = '" & Profile.Replace("\", "\\") & "'", {"Wallpaper"})
        Assert.Equal(1, found.Count)
        Assert.Equal(75UI, New Desktop(Profile).IconSpacing)
    End Sub

    ' A created instance is committed, found and deleted.
    <Fact>
    Public Sub CreateCommitDelete()
        Dim d = Desktop.CreateInstance()
        d.LateBoundObject("Name") = "QUAVEVO\test"
        d.LateBoundObject("ScreenSaverActive") = True
        d.CommitObject()
        Dim stored = Desktop.GetInstances("ScreenSaverActive = TRUE").Cast(Of Desktop)().Single(Function(x) x.Name = "QUAVEVO\test")
        stored.Delete()
        Assert.Equal(0, Desktop.GetInstances("Name = 'QUAVEVO\\test'").Count)
    End Sub
End Class
