''' <summary>
''' SetupX stores the given TickerSetter and copies its five strings into the Text of the matching
''' txt_ members.
''' </summary>
Public Class Ticker
    Protected InnerSetter As TickerSetter
    Public Sub SetupX(Setter As TickerSetter)
        InnerSetter = Setter
        txt_titel.Text = Setter.Title
        txt_TodaysOpen.Text = Setter.TodaysOpen
        txt_LastPrice.Text = Setter.LastPrice
        txt_24hVolume.Text = Setter.jh24hVolume
        txt_DailyChange.Text = Setter.DailyChange
    End Sub
    End Class
    ''' <summary>
    ''' Because this is a structure, InnerSetter holds a copy, and later edits to the caller's value
    ''' don't reach it.
    ''' </summary>
    Public Structure TickerSetter
        Property Title As String
        Property LastPrice As String
        Property TodaysOpen As String
        Property jh24hVolume As String
        Property DailyChange As String
    End Structure
