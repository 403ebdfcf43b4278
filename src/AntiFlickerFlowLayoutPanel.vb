''' <summary>
''' FlowLayoutPanel con doppio buffering
''' Soluzione più efficace contro il flickering
''' </summary>
Public Class AntiFlickerFlowLayoutPanel
    Inherits FlowLayoutPanel

    Public Sub New()
        MyBase.New()
        DoubleBuffered = True
        ' Skipping the separate background erase and painting into an offscreen buffer avoids
        ' visible flicker.
        SetStyle(ControlStyles.AllPaintingInWmPaint Or
                ControlStyles.OptimizedDoubleBuffer Or
                ControlStyles.UserPaint, True)
        Me.UpdateStyles()
    End Sub

    ''' <summary>
    ''' Read at handle creation; the composited style also buffers child controls.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' Abilita il rendering double-buffered a livello di finestra
            cp.ExStyle = cp.ExStyle Or &H2000000 ' WS_EX_COMPOSITED
            Return cp
        End Get
    End Property
End Class
