''' <summary>
''' Panel con doppio buffering, come AntiFlickerFlowLayoutPanel, ma i figli restano dove li mette
''' la loro Location.
''' </summary>
Public Class PanelNoFlick
    Inherits Panel

    Public Sub New()
        MyBase.New()
        DoubleBuffered = True
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint, True)
        Me.UpdateStyles()
    End Sub
End Class
