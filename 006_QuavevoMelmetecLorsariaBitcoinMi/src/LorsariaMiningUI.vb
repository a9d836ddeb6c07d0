Imports Quavevo
Imports Quavevo.Lorsaria

''' <summary>
''' UI for to Watch and handle your config
''' </summary>
Public Class LorsariaMiningUI

    ''' <summary>
    ''' The Mining Controller
    ''' </summary>
    Protected MinController As LorsariaMiningController

    ''' <summary>
    ''' The Local Instance of the Lorsaria Controller (This Handles all the Settings, Or Wirte them)
    ''' With this Tool Its possible to change the config while Program is beeing runnig.
    ''' It Controll the whole Lorsaria Framework
    ''' </summary>
    Protected LorsariaController As QuavevoController

    ''' <summary>
    ''' What timeslot is currently left untul the next update.
    ''' If this Value is Negative a new Update is requierd.
    ''' </summary>
    Protected CurrentTinmeLeft As Integer

    ''' <summary>
    ''' Is fired if $ControllerReqired() is called
    ''' </summary>
    ''' <param name="Controller">The Controller That is specific to this Application</param>
    ''' <remarks>
    ''' <seealso cref="ControllerReqired"/>
    ''' </remarks>
    Event ControllerSyncReqired(ByVal Controller As QuavevoController)


    Protected LastCoinsStateUnvalidate As String

    ''' <summary>
    ''' Settings Button that Startts the UpdateTimer
    ''' </summary>
    ''' <remarks>
    ''' Makes the UI Ready to Start the (Auto) Update of the Parameter.
    ''' Using the Timer, in a frequance of x ms a Update on the Mining Acunt is Send.
    ''' </remarks>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Loads the MinController 
        ' This sets up the Associated Mining Aknutn.
        ' Starts the Updateing routione
        MinController = New LorsariaMiningController(Me.TextBox1.Text)

        Me.UpdateModule.Interval = Convert.ToInt32(Me.NumericUpDown1.Value)
        Me.UpdateModule.Start()
        Me.NexUpdateCoundown.Start()

    End Sub

    Private Sub UpdateModule_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateModule.Tick
        Dim State As MiningAcount
        ' Any failure, including one from posting, is swallowed, so the labels keep their old
        ' values until a later tick succeeds.
        Try
            State = Me.MinController.GetMinerState

            Me.hashRate.Text = String.Format("{0} Mhash/s", State.hashrate)
            Me.value1.Text = String.Format("{0} BTC", State.estimated_reward)
            Me.value2.Text = String.Format("{0} BTC", State.unconfirmed_reward)
            Me.value3.Text = String.Format("{0}BTC", State.confirmed_reward)
            ' Val reads the leading number with a period as separator and yields 0 for text it
            ' cannot parse, so "0.0001" and "0.0002" show as 0.0003.
            Me.value4.Text = String.Format("{0} BTC", (Val(State.unconfirmed_reward) + Val(State.confirmed_reward)))

            PostFacebook()
            LastCoinsStateUnvalidate = State.unconfirmed_reward
        Catch ex As Exception
            ' Do Nothing
        End Try


    End Sub

    Private Sub LorsariaMiningUI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Timer.Interval rejects values below 1, so this floor keeps the Connect path at 100 ms or
        ' more.
        Me.NumericUpDown1.Minimum = 100

        ' Changes are reqiured to go - So that the Program is still FIFO
        SyncLock Me
            ' This is late-bound, so the MDI parent must expose ControllerProxy, and a form
            ' without an MDI parent throws here.
            Me.LorsariaController = DirectCast(Me.MdiParent, Object).ControllerProxy
            QuavevoToolset.LocalController = Me.LorsariaController
        End SyncLock
        ' Frag den Controller an 
        ControllerReqired()
        If Me.LorsariaController.Value("lorsaria.SetupMode") = "static" Then
            ' Enable the StaticProxy over static Values (Which are Read out of the Config Files)

            Me.Panel1.Enabled = False
            Me.MinController = New LorsariaMiningController(CStr(Me.LorsariaController.Value("lorsaria.AccesToken")))
            ' The config value does not get the 100 ms floor, and zero or a negative value throws
            ' here.
            Me.UpdateModule.Interval = LorsariaController.Value("lorsaria.UpdateIntervall")

            'Start the Update Module Timer
            Me.UpdateModule.Start()

            ' Start the Tiemr so that we can Update the 
            Me.NexUpdateCoundown.Start()

        End If


    End Sub


    ''' <summary>
    ''' Updates the Timmer so that the user can see when the next Update Perfomrs
    ''' </summary>
    ''' <remarks>
    '''  This is only for show (its really to hard to read Update data from a Thread)
    ''' </remarks>
    Private Sub NexUpdateCoundown_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NexUpdateCoundown.Tick

        ' Update the Timme 
        If CurrentTinmeLeft > 1000 Then
            ' Update Timmer Lef
            CurrentTinmeLeft -= 1000
        Else
            ' Start a new Autoupdate soon
            SetTimeLeftValue()
        End If


        SyncLock Me.UpdateLabel
            ' CurrentTinmeLeft is in milliseconds. With an interval of 5000 the label shows 5, 4,
            ' 3, 2, 1 and then 5 again.
            Me.UpdateLabel.Text = String.Format("Nächstes Update: {0}", CStr(Math.Round(CurrentTinmeLeft / 1000)))
        End SyncLock

    End Sub

    ''' <summary>
    ''' Handle all the SetTimeLeft of
    ''' </summary>
    Protected Sub SetTimeLeftValue()

        ' Wenn Im Static mode
        If Me.LorsariaController.Value("lorsaria.SetupMode") = "static" Then
            CurrentTinmeLeft = Me.LorsariaController.Value("lorsaria.UpdateIntervall")
        Else
            CurrentTinmeLeft = CInt(Me.NumericUpDown1.Value)
        End If

    End Sub

    ''' <summary>
    ''' This functions acquests a Initilalised Version of the HerbriHController (by Rasing an Event Up)
    ''' </summary>
    Protected Sub ControllerReqired()
        RaiseEvent ControllerSyncReqired(Me.LorsariaController)
    End Sub


    Protected Sub PostFacebook()

        ' Only the exact value "autoUpdate" lets posting continue.
        If Me.LorsariaController.Value("lorsaria.AutoUpdateFacebook") = "none" OrElse Me.LorsariaController.Value("lorsaria.AutoUpdateFacebook") <> "autoUpdate" Then
            Exit Sub
        End If

        Dim AktualState As MiningAcount = Me.MinController.GetMinerState()
        ' Posting happens only when this fetch differs from the unconfirmed reward of the last tick.
        If Me.LastCoinsStateUnvalidate Is Nothing OrElse Me.LastCoinsStateUnvalidate = AktualState.unconfirmed_reward Then
            Exit Sub
        End If

        ' In Visual Basic an empty string also equals vbNullString, so a blank token skips
        ' posting.
        If Me.LorsariaController.RuntimeSettings.Value("FacebookAccesToken") = vbNullString Then
            Exit Sub
        End If
        Dim Nachricht As String = "Ich habe eben {0} neue BitCoins bekommen. !"
        ' The posted amount is the whole unconfirmed reward read on the tick, not the increase
        ' since the last post.
        WebHelperModule.PostToFacebook(String.Format(Nachricht, AktualState.unconfirmed_reward))


    End Sub


End Class
