Partial Public Class MainForm
    ''' <summary>One menu entry per screen of every part in the build.</summary>
    Private Sub AddScreens()
        AddControl("003 Quavevo", "GraphControl", Function() New Quavevo.UI.Controlls.GraphControl With {.Graph = TreeOfLifeGraph()})
        AddControl("003 Quavevo", "DoppelHelix", Function() New Quavevo.UI.Controlls.DoppelHelix)
        AddControl("003 Quavevo", "IluminatiPhyramid", Function() New Quavevo.UI.Controlls.IluminatiPhyramid)
        AddItem("017 Sysavex", "WareHouseXDCube (WPF)", Sub() Call New System.Windows.Window With {.Title = "WareHouseXDCube", .Content = New Quavevo.BeldeVia.Sysavex.WareHouseXDCube}.Show())
        AddScreen("004 Valrebex Weldedex", "Weldedex", Function() New Quavevo.Valrebex.Weldedex.WeldedexWindow, True)
        AddScreen("004 Valrebex Weldedex", "Neue Verhaltensanalyse", Function() New Quavevo.Valrebex.Weldedex.Verhaltensanalyse_NewEntry, True)
        AddScreen("001 BeldeVia", "Velvevia Controll Therminal", Function() New Quavevo.BeldeVia.controll_frame)
        AddScreen("001 BeldeVia", "Send Message", Function() New Quavevo.BeldeVia.sendmessage)
        AddScreen("001 BeldeVia", "Dialog2", Function() New Quavevo.BeldeVia.Dialog2)
        AddScreen("019 Velvevia GALDARO", "Velvevia Haupt Programm", Function() New Quavevo.Velvevia.GALDARO.VelveviaMainApplication)
        AddScreen("019 Velvevia GALDARO", "fdKlinika Simultanus", Function() New Quavevo.Velvevia.GALDARO.fdKlinika_SimultanusFrame)
        AddScreen("018 Hilighter Anorexia", "Hilighter", Function() New Quavevo.BeldeVia.HilighterAnorexiaVX.Hilighter)
        AddScreen("020 vellatro", "Delphinariate", Function() New vellatro.dolphinariats)
        AddScreen("020 vellatro", "Delphinariat Manager", Function() New vellatro.delphinariat_manager)
        AddScreen("020 vellatro", "Strafakten", Function() New vellatro.strafakten)
        AddScreen("025 lanrodor", "Board Console", Function() New Quavevo.BeldeVia.lanrodor.Controll.Terror.Bomb.Nuclear.Form1)
        AddScreen("025 lanrodor", "Aqua", Function() New Quavevo.BeldeVia.lanrodor.QuavevoElements.ValrebexQuavevo.Aqua)
        AddItem("025 lanrodor", "Quavevo Update", Sub()
                                                     Dim update As New Quavevo.BeldeVia.lanrodor.QuavevoElements.ValrebexQuavevo.QuavevoUpdate With {.ContainForm = Me}
                                                     update.exec_Run()
                                                 End Sub)
        AddScreen("025 lanrodor", "MatrixApp (WPF)", Function() New Quavevo.BeldeVia.lanrodor.MatrixApp)
        AddControl("025 lanrodor", "SefirotMatrixControl (WPF)", Function() New Quavevo.BeldeVia.lanrodor.SefirotMatrixControl)
        AddControl("025 lanrodor", "VulcanVisualControll (WPF)", Function() New System.Windows.Forms.Integration.ElementHost With {.Child = New Quavevo.BeldeVia.lanrodor.VulcanVisualControll})
        AddScreen("005 BeldeVia Riplay", "Riplay Console", Function() New Quavevo.BeldeVia.Riplay.wireframe_replay)
        AddScreen("005 BeldeVia Riplay", "FrameBorderInterface FBI", Function() New Quavevo.BeldeVia.Riplay.FrameBorderInterfaceFBI)
        AddScreen("009 Compatiblity MG4E", "MG4E (built-in data)", Function() New Quavevo.Compatiblity.MG4E.Dialog1)
        AddScreen("009 Compatiblity MG4E", "MG4E (file)", Function()
                                                              Dim file As String = AskFile()
                                                              Return If(file Is Nothing, Nothing, New Quavevo.Compatiblity.MG4E.Dialog1(file))
                                                          End Function)
        AddScreen("027 Tortevan", "MG4E Loader", Function()
                                                     Dim file As String = AskFile()
                                                     Return If(file Is Nothing, Nothing, New Quavevo.Tortevan.MG4E.Loader.TorteVan_MG4E_Loader(file))
                                                 End Function)
        AddControl("021 Office ObvoVia", "jhWebAdmin", Function() New Quavevo.Office.ObvoVia.jhWebAdmin)
        AddScreen("008 Valrebex UI", "Quavevo Main Controll Programm", Function() New Quavevo.Valrebex.UI.ValrebexQuavevoCX1Main)
        AddScreen("024 ixvevo", "SoldabexRensatro", Function() New Quavevo.BeldeVia.ixvevo.SoldabexRensatro)
        AddScreen("024 ixvevo", "EntryScore", Function() New Quavevo.BeldeVia.ixvevo.Higscore.EntryScore)
        AddScreen("024 ixvevo", "Form1 (netstat)", Function() New Quavevo.BeldeVia.ixvevo.GUI.Forms.Form1)
        AddScreen("024 ixvevo", "Form2", Function() New Quavevo.BeldeVia.ixvevo.GUI.Forms.Form2)
        AddScreen("024 ixvevo", "lo1", Function() New Quavevo.BeldeVia.ixvevo.lo1)
        AddScreen("024 ixvevo", "HeadMime", Function() New Quavevo.BeldeVia.ixvevo.HeadMime)
        AddScreen("010 ZyclonH", "UploadImmage", Function()
                                                   Dim client As New Quavevo.ZyclonH.Facebook.FacebookClient
                                                   client.Connect("me", Controller.Value("FacebookAccesToken"))
                                                   Dim f As New Quavevo.ZyclonH.UploadImmage With {.InnerClient = client}
                                                   f.Open()
                                                   Dim upload As New Button With {.Text = "Hochladen", .Dock = DockStyle.Bottom}
                                                   AddHandler upload.Click, Sub() f.Save()
                                                   f.Controls.Add(upload)
                                                   Return f
                                               End Function)
        AddScreen("006 Lorsaria", "Lorsaria Mining Controll Programm", Function() New Quavevo.Melmetec.Lorsaria.Bitcoin.Mining.LorsariaMiningUI, True)
        AddScreen("006 Lorsaria", "LorsariaSetup", Function()
                                                       Dim setup As New Quavevo.Melmetec.Lorsaria.Bitcoin.Mining.LorsariaSetup
                                                       setup.LinkTo(Sub(user, key, secret)
                                                                        Controller.RuntimeSettings.Value("lorsaria.cex.User") = user
                                                                        Controller.RuntimeSettings.Value("lorsaria.cex.Key") = key
                                                                        Controller.RuntimeSettings.Value("lorsaria.cex.Secret") = secret
                                                                    End Sub)
                                                       Return setup
                                                   End Function)
        AddScreen("006 Lorsaria", "Lorsaria", Function() New Quavevo.Melmetec.Lorsaria.Bitcoin.Mining.Lorsaria)
    End Sub

    ''' <summary>The tree of life of 003's Kabbala module as a graph for the GraphControl.</summary>
    Public Shared Function TreeOfLifeGraph() As Quavevo.UI.Controlls.Graph
        Dim g As New Quavevo.UI.Controlls.Graph
        Dim x = {1, 2, 0, 2, 0, 1, 2, 0, 1, 1}
        Dim y = {0, 1, 1, 2, 2, 3, 4, 4, 5, 6}
        For s As Integer = 1 To 10
            g.AddNode(s.ToString(), CType(s, Quavevo.Miteren.Matrix.Kabbala.Sefirah).ToString(), New Point(x(s - 1) * 160, y(s - 1) * 110), Color.SteelBlue)
        Next
        For a As Integer = 1 To 10
            For b As Integer = a + 1 To 10
                If Quavevo.Miteren.Matrix.Kabbala.TreeOfLifeHelpers.IsConnected(CType(a, Quavevo.Miteren.Matrix.Kabbala.Sefirah), CType(b, Quavevo.Miteren.Matrix.Kabbala.Sefirah)) Then g.Connect(g.Nodes(a - 1), g.Nodes(b - 1))
            Next
        Next
        Return g
    End Function
End Class
