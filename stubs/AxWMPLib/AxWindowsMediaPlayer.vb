' STAND-IN: Windows Media Player's ActiveX control cannot be had on Mono. This plain control keeps
' only what the trial forms call. It draws no video: play() reports the states a player goes
' through, and a moment later 8 (media ended), so that each form's own end-of-video code runs.

Public Class _WMPOCXEvents_PlayStateChangeEvent
    Public newState As Integer

    Public Sub New(newState As Integer)
        Me.newState = newState
    End Sub
End Class

Public Class PlayerSettings
    Public Property volume As Integer
    Public Property mute As Boolean
End Class

Public Class PlayerControls
    Private ReadOnly _player As AxWindowsMediaPlayer

    Friend Sub New(player As AxWindowsMediaPlayer)
        _player = player
    End Sub

    ''' <summary>
    ''' 3 is playing; the timer then reports 8, media ended.
    ''' </summary>
    Public Sub play()
        _player.Riporta(3)
        _player.FineVideo.Start()
    End Sub

    ''' <summary>
    ''' 1 is stopped.
    ''' </summary>
    Public Sub [stop]()
        _player.FineVideo.Stop()
        _player.Riporta(1)
    End Sub
End Class

Public Class AxWindowsMediaPlayer
    Inherits Control
    Implements ComponentModel.ISupportInitialize

    Friend ReadOnly FineVideo As New Timer With {.Interval = 1000}

    Public Event PlayStateChange(sender As Object, e As _WMPOCXEvents_PlayStateChangeEvent)

    Public Property OcxState As AxHost.State
    Public Property uiMode As String
    Public Property URL As String
    Public Property stretchToFit As Boolean
    Public ReadOnly Property settings As New PlayerSettings
    Public ReadOnly Property Ctlcontrols As PlayerControls

    Public Sub New()
        Ctlcontrols = New PlayerControls(Me)
        AddHandler FineVideo.Tick, Sub()
                                       FineVideo.Stop()
                                       Riporta(8)
                                   End Sub
    End Sub

    Friend Sub Riporta(stato As Integer)
        RaiseEvent PlayStateChange(Me, New _WMPOCXEvents_PlayStateChangeEvent(stato))
    End Sub

    Public Sub close()
        FineVideo.Stop()
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then FineVideo.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class
