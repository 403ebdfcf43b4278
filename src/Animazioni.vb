''' <summary>
''' Animazioni delle label trascinate in FrmLineaNumeri e FrmRiordino. Ogni passo aspetta con
''' Task.Delay, così la finestra resta viva.
''' </summary>
Public Module Animazioni
    ''' <summary>
    ''' Fa tremare la label sul posto: in verticale se il numero è giusto, in orizzontale se è
    ''' sbagliato. Alla fine la label torna dove era.
    ''' </summary>
    Public Async Function Shake(lbl As Label, giusto As Boolean) As Task
        Dim origine As Point = lbl.Location
        For i As Integer = 1 To 6
            Dim passo As Integer = If(i Mod 2 = 0, -5, 5)
            lbl.Location = If(giusto, New Point(origine.X, origine.Y + passo), New Point(origine.X + passo, origine.Y))
            Await Task.Delay(30)
        Next
        lbl.Location = origine
    End Function

    ''' <summary>
    ''' Riporta la label, a piccoli passi, al punto dato.
    ''' </summary>
    Public Async Function Rimbalzo(lbl As Label, destinazione As Point) As Task
        Dim partenza As Point = lbl.Location
        Const passi As Integer = 10
        For i As Integer = 1 To passi
            lbl.Location = New Point(partenza.X + (destinazione.X - partenza.X) * i \ passi, partenza.Y + (destinazione.Y - partenza.Y) * i \ passi)
            Await Task.Delay(20)
        Next
    End Function
End Module
