' Plays a sound when the pointer rests on registered controls, after a delay and a debounce
' window. MouseEnter stores that control's provider and restarts one shared timer. Its tick fires
' once, asks the provider for audio, converts it to a Stream and plays it in the background.
' MouseLeave or an optional click disables the pending play and can stop the sound. All controls
' share the timer, provider slot and flags, so the last control entered decides what plays.
Imports System.IO

Public Class AudioManager
    ''' <summary>
    ''' Per-control choice read by Cancel; registering the same control again overwrites its entry.
    ''' </summary>
    Private _stopOnLeave As New Dictionary(Of Control, Boolean)()
    Private ReadOnly _timer As Timer
    Private _provider As Func(Of Object)
    Private _enabled As Boolean = False
    Private _isPlaying As Boolean = False
    ''' <summary>
    ''' MinValue lets the first tick always pass the debounce check.
    ''' </summary>
    Private _lastPlay As DateTime = DateTime.MinValue
    Private ReadOnly _debounceMs As Integer

    Public Sub New(Optional delay As Integer = 300, Optional debounce As Integer = 500)
        _timer = New Timer()
        _timer.Interval = delay
        _debounceMs = debounce
        AddHandler _timer.Tick, AddressOf OnTimerTick
    End Sub

    ''' <summary>
    ''' Registra i controlli a cui associare il suono
    ''' </summary>
    Public Sub Register(ctrl As Control, provider As Func(Of Object), Optional stopOnLeave As Boolean = True, Optional stopOnClick As Boolean = False)
        _stopOnLeave(ctrl) = stopOnLeave
        AddHandler ctrl.MouseEnter, Sub() StartDelay(provider)
        AddHandler ctrl.MouseLeave, Sub() Cancel(ctrl)
        If stopOnClick Then AddHandler ctrl.MouseUp, Sub(s, e) OnClickStop()
    End Sub

    Private Sub OnClickStop()
        If Not _enabled Then Return
        _timer.Stop()
        My.Computer.Audio.Stop()
        _enabled = False
    End Sub

    ''' <summary>
    ''' Inizia il timer per la riproduzione audio dopo un delay
    ''' </summary>
    Private Sub StartDelay(p As Func(Of Object))
        _provider = p
        _enabled = True
        ' Stop then Start restarts the countdown, so quickly crossing several controls only plays
        ' for the one hovered for the full delay.
        _timer.Stop()
        _timer.Start()
    End Sub

    ''' <summary>
    ''' Ferma il timer 
    ''' </summary>
    Private Sub Cancel(ctrl As Control)
        _enabled = False
        _timer.Stop()
        If _stopOnLeave.ContainsKey(ctrl) AndAlso _stopOnLeave(ctrl) AndAlso _isPlaying Then
            My.Computer.Audio.Stop()
        End If
        _isPlaying = False
    End Sub

    ''' <summary>
    ''' Funzione che parte al Tick del timer per la riproduzione
    ''' </summary>
    Private Sub OnTimerTick(sender As Object, e As EventArgs)
        ' Stopping first makes the timer one-shot: each hover gives at most one play attempt.
        _timer.Stop()
        If Not _enabled Then Return
        ' With the default 500 ms, a tick 300 ms after the last play returns silently and is not
        ' retried.
        If (Date.Now - _lastPlay).TotalMilliseconds < _debounceMs Then Return

        Dim obj As Object = _provider.Invoke()
        Dim strm As Stream = NormalizeToStream(obj)
        If strm Is Nothing Then Return

        If strm.CanSeek Then strm.Position = 0
        _isPlaying = True
        My.Computer.Audio.Play(strm, AudioPlayMode.Background)
        _lastPlay = Date.Now
    End Sub

    ''' <summary>
    ''' Aggiusta l'oggetto audio affinchè risulti già in formato Stream
    ''' </summary>
    Private Function NormalizeToStream(obj As Object) As Stream
        If obj Is Nothing Then Return Nothing

        If TypeOf obj Is Stream Then
            Dim ms As Stream = CType(obj, Stream)
            If ms.CanSeek Then ms.Position = 0
            Return ms
        End If

        If TypeOf obj Is Byte() Then
            Return New MemoryStream(CType(obj, Byte()))
        End If

        ' A string is taken as a file path; a missing file falls through to Nothing, as does any
        ' other type.
        If TypeOf obj Is String Then
            Dim path = CStr(obj)
            If IO.File.Exists(path) Then
                Return New MemoryStream(IO.File.ReadAllBytes(path))
            End If
        End If

        Return Nothing
    End Function
End Class
