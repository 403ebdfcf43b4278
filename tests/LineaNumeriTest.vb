''' <summary>
''' Plays FrmLineaNumeri. First ten numbered lblDrag labels are dropped onto ten lblTarget slots in
''' Contenitore. Once they are placed, BtnVia becomes enabled and starts the questions. Tipo 1 asks
''' for the successor with "?" in LblNumero1, and tipo 2 the predecessor with "?" in LblNumero. Five
''' points win the trial. Answers come from digit buttons or from top-row and keypad keys.
''' </summary>
Public Class LineaNumeriTest
    ''' <summary>
    ''' Clicks the successor or the predecessor that the current question asks for.
    ''' </summary>
    Private Shared Sub RispondiGiusto(f As FrmLineaNumeri)
        Dim numero As Integer = Campo(f, "numeroestratto")
        ' The digit button index is the answer: numeroestratto plus 1 for tipo 1, minus 1
        ' otherwise.
        Cifre(f)(If(Campo(f, "tipo") = 1, numero + 1, numero - 1)).PerformClick()
    End Sub

    <Fact>
    Public Sub LineaDeiNumeri_PoiSuccessivoEPrecedente_CinquePuntiSuperanoLaProva()
        Esegui(Sub()
                   Dim f = Via(Forms.FrmLineaNumeri)
                   ' BtnVia stays disabled until the slots are filled.
                   Assert.Equal(10, Sagome(f.Contenitore, "lblTarget").Count)
                   Assert.False(f.BtnVia.Enabled)
                   Componi(f.Contenitore)
                   ' Once filled, the slots must read 0 through 9 in order.
                   Assert.Equal(Enumerable.Range(0, 10).Select(Function(i) i.ToString()), Sagome(f.Contenitore, "lblTarget").Select(Function(l) l.Text))
                   AttendiFinche(Function() f.BtnVia.Enabled)
                   f.BtnVia.PerformClick()
                   Assert.Equal(1, Campo(f, "tipo"))
                   Assert.Equal("?", f.LblNumero1.Text)
                   RispondiGiusto(f)
                   AttendiFinche(Function() Campo(f, "punti") = 1)
                   Attendi(1700)
                   ' After the first point and the end of its round, the score is set to 4 so the
                   ' next right answer is the fifth.
                   ImpostaCampo(f, "punti", 4)
                   RispondiGiusto(f)
                   AttendiFinche(Function() provasuperatalineanumeri)
               End Sub)
    End Sub

    <Fact>
    Public Sub Rilascio_SullaCasellaGiustaSbagliataOFuori()
        Esegui(Sub()
                   Dim f = Via(Forms.FrmLineaNumeri)
                   Dim bersagli = Sagome(f.Contenitore, "lblTarget")
                   ' Tag holds the number each draggable label carries.
                   Dim tre = Sagome(f.Contenitore, "lblDrag").First(Function(l) l.Tag = 3)
                   Dim partenza = tre.Location
                   ' Outside every slot: straight back.
                   Trascina(tre, New Point(2, f.Contenitore.Height - 2))
                   Assert.Equal(partenza, tre.Location)
                   ' On a wrong slot: it shakes, moves back, and the slot stays empty.
                   Trascina(tre, CentroDi(bersagli(5)))
                   ' The overlap is checked right after the drop, before the label moves away. The
                   ' 3000 ms limit covers the animation back.
                   Assert.True(bersagli(5).Bounds.IntersectsWith(tre.Bounds))
                   AttendiFinche(Function() tre.Location = partenza, 3000)
                   Assert.True(tre.Visible)
                   Assert.Equal("", bersagli(5).Text)
                   ' On its own slot: it fills the slot and disappears.
                   Trascina(tre, CentroDi(bersagli(3)))
                   AttendiFinche(Function() Not tre.Visible, 3000)
                   Assert.Equal("3", bersagli(3).Text)
                   ' A filled slot takes the colour of the label dropped on it.
                   Assert.Equal(tre.BackColor, bersagli(3).BackColor)
               End Sub)
    End Sub

    <Fact>
    Public Sub Domande_AlternanoSuccessivoEPrecedente_AncheDopoUnErrore()
        Esegui(Sub()
                   Dim f = Via(Forms.FrmLineaNumeri)
                   Componi(f.Contenitore)
                   AttendiFinche(Function() f.BtnVia.Enabled)
                   f.BtnVia.PerformClick()
                   Dim numero As Integer = Campo(f, "numeroestratto")
                   ' The same answer twice, by key and by button, counts once.
                   Evento(f, "OnKeyDown", New KeyEventArgs(Keys.D0 + numero + 1))
                   Cifre(f)(numero + 1).PerformClick()
                   Attendi(2300)
                   Assert.Equal(1, Campo(f, "punti"))
                   Assert.Equal(2, Campo(f, "tipo"))
                   Assert.Equal("?", f.LblNumero.Text)
                   Assert.StartsWith("CLICCA SUL PRECEDENTE", f.LblInfo.Text)
                   ' The predecessor is 0 to 8, so 9 is always wrong.
                   Cifre(f)(9).PerformClick()
                   AttendiFinche(Function() Campo(f, "tipo") = 1)
                   Assert.Equal(1, Campo(f, "punti"))
                   Assert.Equal("?", f.LblNumero1.Text)
                   ' Keypad digits are accepted too.
                   Evento(f, "OnKeyDown", New KeyEventArgs(Keys.NumPad0 + CInt(Campo(f, "numeroestratto")) + 1))
                   AttendiFinche(Function() Campo(f, "punti") = 2)
               End Sub)
    End Sub
End Class
