''' <summary>
''' Drives the numbers trial on the shared UI thread, reading and setting its private fields by name
''' through Campo and ImpostaCampo, so a renamed field fails only at run time. RispondiGiusto gives
''' the right answer for either kind of round, and the tests pair it with points set by hand to
''' reach the round change at five and the pass at ten. After each answer the tests pump messages
''' for 1700 ms so the pause ends and a new number is drawn.
''' </summary>
Public Class NumeriTest
    Private Shared Function Ampolle(f As FrmNumeri) As PictureBox()
        Return Campo(f, "arrayPicAmpolla")
    End Function

    ''' <summary>
    ''' Answers the current round right: the number of bottles in a counting round, the target
    ''' reached with appear and disappear then OK in the other rounds.
    ''' </summary>
    Private Shared Sub RispondiGiusto(f As FrmNumeri)
        ' In a counting round (tipo 1) the answer is the digit button at index numeroestratto,
        ' since Cifre returns the buttons in digit order.
        Dim numero As Integer = Campo(f, "numeroestratto")
        If Campo(f, "tipo") = 1 Then
            Cifre(f)(numero).PerformClick()
            Return
        End If
        ' Otherwise BtnNumero7 adds and BtnNumero2 removes a bottle until ampollevisibili matches;
        ' for a target of 3 with 5 shown, the first loop is skipped and the second presses twice.
        ' Each press must move the count by one, or these loops never end.
        While Campo(f, "ampollevisibili") < numero
            f.BtnNumero7.PerformClick()
        End While
        While Campo(f, "ampollevisibili") > numero
            f.BtnNumero2.PerformClick()
        End While
        Assert.Equal(numero, Ampolle(f).Count(Function(p) p.Visible))
        ' BtnNumero9 acts as OK and submits the count now shown.
        f.BtnNumero9.PerformClick()
    End Sub

    <Fact>
    Public Sub Conteggi_PoiAppariScompari_DieciPuntiSuperanoLaProva()
        Esegui(Sub()
                   Dim f = Via(Forms.FrmNumeri)
                   Assert.Equal(1, Campo(f, "tipo"))
                   Assert.Equal(Campo(f, "numeroestratto"), Ampolle(f).Count(Function(p) p.Visible))
                   RispondiGiusto(f)
                   Assert.Equal("PUNTI: 1", f.LblPunti.Text)
                   Attendi(1700)
                   ' Four points plus this right answer make five, which the test expects to
                   ' switch the next round to tipo 2.
                   ImpostaCampo(f, "punti", 4)
                   RispondiGiusto(f)
                   Attendi(1700)
                   Assert.Equal(2, Campo(f, "tipo"))
                   Assert.True(f.LblNumeroDato.Visible)
                   RispondiGiusto(f)
                   Assert.Equal("PUNTI: 6", f.LblPunti.Text)
                   Attendi(1700)
                   ' Nine plus one reaches ten, which passes the trial and raises provesuperate to
                   ' 1.
                   ImpostaCampo(f, "punti", 9)
                   RispondiGiusto(f)
                   AttendiFinche(Function() provasuperatanumeri)
                   Assert.Equal(1, provesuperate)
               End Sub)
    End Sub

    <Fact>
    Public Sub Via_PremutoAppenaApertaLaProva_IniziaIlConteggio()
        Esegui(Sub()
                   Dim f = Forms.FrmNumeri
                   f.Show()
                   ' Pressed before the first opening's 200 ms wait for the introduction ends.
                   f.BtnVia.PerformClick()
                   ' 400 ms covers the 200 ms wait, so the count started by the early press is
                   ' already on screen.
                   Attendi(400)
                   Assert.True(f.Contenitore.Visible)
                   Assert.True(f.TableLayoutPanel2.Visible)
                   Assert.Equal(Campo(f, "numeroestratto"), Ampolle(f).Count(Function(p) p.Visible))
               End Sub)
    End Sub

    <Fact>
    Public Sub TipoDiTurno_DipendeDaiPunti()
        Esegui(Sub()
                   Dim f = Via(Forms.FrmNumeri)
                   ' Four and five points sit on either side of the switch, so this pins where
                   ' counting rounds stop.
                   ImpostaCampo(f, "punti", 4)
                   f.NuovoOggetto()
                   Assert.Equal(1, Campo(f, "tipo"))
                   Assert.True(f.BtnNumero5.Visible)
                   ImpostaCampo(f, "punti", 5)
                   f.NuovoOggetto()
                   Assert.Equal(2, Campo(f, "tipo"))
                   Assert.False(f.BtnNumero5.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub Tastiera_CifraENumPad_SoloNeiConteggiEFuoriDallaPausa()
        Esegui(Sub()
                   Dim f = Via(Forms.FrmNumeri)
                   Dim numero As Integer = Campo(f, "numeroestratto")
                   ' NumPad0 to NumPad9 and D0 to D9 are consecutive key codes, so adding the
                   ' digit picks its key; a target of 3 gives NumPad3.
                   Evento(f, "OnKeyDown", New KeyEventArgs(Keys.NumPad0 + numero))
                   Assert.Equal(1, Campo(f, "punti"))
                   ' During the pause after an answer a key counts for nothing.
                   Evento(f, "OnKeyDown", New KeyEventArgs(Keys.NumPad0 + numero))
                   Assert.Equal(1, Campo(f, "punti"))
                   Attendi(1700)
                   numero = Campo(f, "numeroestratto")
                   ' (numero + 1) Mod 10 is always a different digit, wrapping 9 to 0, so the key
                   ' is wrong and the points stay at 1.
                   Evento(f, "OnKeyDown", New KeyEventArgs(Keys.D0 + (numero + 1) Mod 10))
                   Assert.Equal(1, Campo(f, "punti"))
                   Assert.True(f.PicEsito.Visible)
                   Attendi(1700)
                   Evento(f, "OnKeyDown", New KeyEventArgs(Keys.D0 + CInt(Campo(f, "numeroestratto"))))
                   Assert.Equal(2, Campo(f, "punti"))
                   ' In appear/disappear rounds the keys are not answers.
                   Attendi(1700)
                   ImpostaCampo(f, "punti", 5)
                   f.NuovoOggetto()
                   Evento(f, "OnKeyDown", New KeyEventArgs(Keys.D0 + CInt(Campo(f, "numeroestratto"))))
                   Assert.Equal(5, Campo(f, "punti"))
               End Sub)
    End Sub

    <Fact>
    Public Sub AppariScompari_RestanoTraZeroEDieci()
        Esegui(Sub()
                   Dim f = Via(Forms.FrmNumeri)
                   ImpostaCampo(f, "punti", 5)
                   f.NuovoOggetto()
                   ' Eleven presses are more than any count from 0 to 10 can absorb, so the extra
                   ' presses check that the count stops at 0 and then at 10.
                   For i As Integer = 1 To 11
                       f.BtnNumero2.PerformClick()
                   Next
                   Assert.Equal(0, Campo(f, "ampollevisibili"))
                   Assert.Equal(0, Ampolle(f).Count(Function(p) p.Visible))
                   For i As Integer = 1 To 11
                       f.BtnNumero7.PerformClick()
                   Next
                   Assert.Equal(10, Campo(f, "ampollevisibili"))
                   Assert.Equal(10, Ampolle(f).Count(Function(p) p.Visible))
                   ' The target is 0 to 9, so ten bottles are always wrong.
                   f.BtnNumero9.PerformClick()
                   Assert.Equal(5, Campo(f, "punti"))
               End Sub)
    End Sub
End Class
