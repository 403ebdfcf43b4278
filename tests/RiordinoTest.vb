''' <summary>
''' Plays the reorder trial twice through Componi, checking before each exercise that the slots read
''' left to right follow the order in LblIndicazione, and that the second exercise asks for the
''' other order.
''' </summary>
Public Class RiordinoTest
    ''' <summary>
    ''' The slots' numbers, left to right, are in the order that LblIndicazione asks for.
    ''' </summary>
    Private Shared Sub VerificaOrdine(f As FrmRiordino)
        ' Sorting by Left reads the slots in screen order, and each slot's Tag holds its number as
        ' an integer.
        Dim numeri = Sagome(f.Contenitore, "lblTarget").OrderBy(Function(l) l.Left).Select(Function(l) CInt(l.Tag)).ToList()
        Assert.Equal(5, numeri.Count)
        Dim attesi = If(f.LblIndicazione.Text = "ORDINE CRESCENTE", numeri.OrderBy(Function(n) n), numeri.OrderByDescending(Function(n) n))
        Assert.Equal(attesi, numeri)
    End Sub

    <Fact>
    Public Sub DueEserciziInOrdineOpposto_DieciPuntiSuperanoLaProva()
        Esegui(Sub()
                   Dim f = Via(Forms.FrmRiordino)
                   Dim primo = f.LblIndicazione.Text
                   VerificaOrdine(f)
                   Componi(f.Contenitore)
                   ' Five points and emptied slots mark the end of the first exercise; the trial
                   ' must not pass yet.
                   AttendiFinche(Function() Campo(f, "punti") = 5)
                   AttendiFinche(Function() Sagome(f.Contenitore, "lblTarget").Count = 0)
                   Assert.False(provasuperatariordino)
                   f.BtnVia.PerformClick()
                   Assert.NotEqual(primo, f.LblIndicazione.Text)
                   VerificaOrdine(f)
                   Componi(f.Contenitore)
                   AttendiFinche(Function() provasuperatariordino)
                   Assert.Equal(10, Campo(f, "punti"))
               End Sub)
    End Sub
End Class
