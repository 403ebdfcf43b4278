''' <summary>
''' Plays FrmConfronto's three kinds of round through its private fields. In tipo 1 the player
''' clicks the larger or smaller label, in tipo 2 picks a sign with buttons 2, 7 or 4, and in tipo 3
''' picks the digit that completes a comparison. The assertions expect a sign round once the score
''' reaches 3, a digit round once it reaches 7, and the trial won at 10. So tests jump the score
''' with ImpostaCampo instead of playing every round. Each answer is followed by a pause, during
''' which clicks score nothing.
''' </summary>
Public Class ConfrontoTest
    Private Shared Function Etichette(f As FrmConfronto) As Label()
        Return {f.LblPrimoNumero, f.LblSecondoNumero, f.LblTerzoNumero}
    End Function

    ''' <summary>
    ''' After an answer, the next round comes within 2.5 seconds.
    ''' </summary>
    Private Shared Sub ProssimoTurno()
        ' A 200 ms margin over the time the next round needs.
        Attendi(2700)
    End Sub

    ''' <summary>
    ''' Answers the round right: the larger or smaller number, the sign, or a digit that
    ''' completes the comparison.
    ''' </summary>
    Private Shared Sub RispondiGiusto(f As FrmConfronto)
        Dim primo As Integer = Campo(f, "primonumero")
        Dim terzo As Integer = Campo(f, "terzonumero")
        ' sottotipo 1 asks for numeromaggiore; any other value asks for numerominore.
        Select Case Campo(f, "tipo")
            Case 1
                Dim cercato As Integer = Campo(f, If(Campo(f, "sottotipo") = 1, "numeromaggiore", "numerominore"))
                Clicca(Etichette(f).First(Function(l) l.Text = cercato.ToString()))
            Case 2
                ' In sign rounds BtnNumero2 means ">", BtnNumero7 "<" and BtnNumero4 "=", as
                ' Segni_MaggioreMinoreUguale confirms through LblSecondoNumero.
                If primo > terzo Then
                    f.BtnNumero2.PerformClick()
                ElseIf primo < terzo Then
                    f.BtnNumero7.PerformClick()
                Else
                    f.BtnNumero4.PerformClick()
                End If
            Case 3
                ' The missing number is the third one. With primonumero 5, 0 satisfies "5 > ?" and
                ' 9 satisfies "5 < ?". For "=" only primonumero itself works.
                Select Case f.LblSecondoNumero.Text
                    Case ">" : Cifre(f)(0).PerformClick()
                    Case "<" : Cifre(f)(9).PerformClick()
                    Case Else : Cifre(f)(primo).PerformClick()
                End Select
        End Select
    End Sub

    <Fact>
    Public Sub MaggioreMinore_PoiSegni_PoiConfrontiDaCompletare_DieciPuntiSuperanoLaProva()
        Esegui(Sub()
                   Dim f = Via(Forms.FrmConfronto)
                   Assert.Equal("CLICCA SUL NUMERO MAGGIORE", f.LblInfo.Text)
                   RispondiGiusto(f)
                   Assert.Equal("PUNTI: 1", f.LblPunti.Text)
                   ProssimoTurno()
                   ' Set to 2, the next right answer makes 3, and the round after it is expected
                   ' to be a sign round.
                   ImpostaCampo(f, "punti", 2)
                   RispondiGiusto(f)
                   ProssimoTurno()
                   Assert.Equal(2, Campo(f, "tipo"))
                   Assert.Equal("?", f.LblSecondoNumero.Text)
                   RispondiGiusto(f)
                   Assert.Equal("PUNTI: 4", f.LblPunti.Text)
                   ProssimoTurno()
                   ImpostaCampo(f, "punti", 6)
                   RispondiGiusto(f)
                   ProssimoTurno()
                   Assert.Equal(3, Campo(f, "tipo"))
                   Assert.Equal("?", f.LblTerzoNumero.Text)
                   RispondiGiusto(f)
                   Assert.Equal("PUNTI: 8", f.LblPunti.Text)
                   ProssimoTurno()
                   ImpostaCampo(f, "punti", 9)
                   RispondiGiusto(f)
                   ' The flag is set some time after the tenth point, so the test polls for it.
                   AttendiFinche(Function() provasuperataconfronto)
               End Sub)
    End Sub

    <Fact>
    Public Sub MaggioreEMinore_SiAlternano_UnErroreNonDaPunti()
        Esegui(Sub()
                   Dim f = Via(Forms.FrmConfronto)
                   Dim minore As Integer = Campo(f, "numerominore")
                   ' Picking the smaller number when the larger was asked shows "NO!" and scores
                   ' nothing. The next round still asks for the smaller, so the two questions
                   ' alternate whatever the answer.
                   Clicca(Etichette(f).First(Function(l) l.Text = minore.ToString()))
                   Assert.Equal("NO!", f.LblPrimoNumero.Text)
                   Assert.Equal(0, Campo(f, "punti"))
                   ProssimoTurno()
                   Assert.Equal("CLICCA SUL NUMERO MINORE", f.LblInfo.Text)
                   Dim numeri = Etichette(f).Select(Function(l) CInt(l.Text)).ToList()
                   ' The three numbers are distinct, so the smallest is on exactly one label.
                   Assert.Equal(3, numeri.Distinct().Count())
                   Clicca(Etichette(f).First(Function(l) l.Text = numeri.Min().ToString()))
                   Assert.Equal(1, Campo(f, "punti"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Segni_MaggioreMinoreUguale()
        Esegui(Sub()
                   Dim f = Via(Forms.FrmConfronto)
                   ImpostaCampo(f, "punti", 3)
                   ' With 3 points, NuovoOggetto starts a sign round at once. Its numbers are then
                   ' overwritten, so the right sign is known.
                   f.NuovoOggetto()
                   Dim casi = {(5, 3, f.BtnNumero2, ">"), (3, 5, f.BtnNumero7, "<"), (4, 4, f.BtnNumero4, "=")}
                   For i As Integer = 0 To casi.Length - 1
                       Dim caso = casi(i)
                       ' A wrong sign first: no point, nor for the right sign clicked during the pause.
                       ImpostaCampo(f, "primonumero", caso.Item1)
                       ImpostaCampo(f, "terzonumero", caso.Item2)
                       ' The next case's button is always wrong for this pair. For example, with 5
                       ' and 3 it clicks BtnNumero7, "<". The right button clicked during the
                       ' pause that follows must not score either.
                       casi((i + 1) Mod 3).Item3.PerformClick()
                       caso.Item3.PerformClick()
                       Assert.Equal(3 + i, Campo(f, "punti"))
                       ProssimoTurno()
                       ImpostaCampo(f, "primonumero", caso.Item1)
                       ImpostaCampo(f, "terzonumero", caso.Item2)
                       caso.Item3.PerformClick()
                       ' After the pause, the right sign scores one point and appears in the
                       ' middle label.
                       Assert.Equal(4 + i, Campo(f, "punti"))
                       Assert.Equal(caso.Item4, f.LblSecondoNumero.Text)
                       ProssimoTurno()
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub ConfrontoDaCompletare_OgniSegnoAccettaSoloLeCifreGiuste()
        Esegui(Sub()
                   Dim f = Via(Forms.FrmConfronto)
                   ' As in a game, a round of signs comes first and shows the buttons.
                   ImpostaCampo(f, "punti", 3)
                   f.NuovoOggetto()
                   ' sottotipo 1 is ">", 3 is "<", 5 is "=": a wrong digit, then a right one.
                   Dim casi = {(1, 5, 7, 3), (3, 5, 2, 8), (5, 5, 6, 5)}
                   For Each caso In casi
                       ImpostaCampo(f, "punti", 7)
                       For Each cifra In {caso.Item3, caso.Item4}
                           ' A fresh round for each digit, with sottotipo and primonumero then
                           ' forced so the right digit is known.
                           f.NuovoOggetto()
                           ImpostaCampo(f, "sottotipo", caso.Item1)
                           ImpostaCampo(f, "primonumero", caso.Item2)
                           Cifre(f)(cifra).PerformClick()
                           ProssimoTurno()
                       Next
                       Assert.Equal(8, Campo(f, "punti"))
                   Next
               End Sub)
    End Sub
End Class
