''' <summary>
''' Checks that the menu settings, kept in the globals aiutolettura and suoni, apply to every
''' window. Each window shows the menu text matching the global when it is shown again. Whether a
''' hover played a sound is read from the _lastPlay field of the window's AM. The last test opens
''' each trial's "Informazioni didattiche" dialog.
''' </summary>
Public Class MenuTest
    Private Shared Function UltimoSuono(f As Form) As Date
        ' Date.MinValue means the window's manager has played nothing yet.
        Return Campo(Campo(f, "AM"), "_lastPlay")
    End Function

    Private Shared Sub Sosta(ctrl As Control)
        Evento(ctrl, "OnMouseEnter", EventArgs.Empty)
        ' 700 ms is longer than the 500 ms FrmIntro gives as its AudioManager's first argument.
        Attendi(700)
        Evento(ctrl, "OnMouseLeave", EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub AiutoLettura_AccesoSuonaAlPassaggio_SpentoNo()
        Esegui(Sub()
                   Dim numeri = Forms.FrmNumeri
                   numeri.Show()
                   Attendi(400)
                   Sosta(numeri.BtnAulaPozioni)
                   Assert.Equal(Date.MinValue, UltimoSuono(numeri))
                   ' Turning the reading aid on shows a dialog, answered OK here. The item's text
                   ' then names the opposite action.
                   Rispondi(DialogResult.OK, Sub() numeri.AIUTOLETTURAToolStripMenuItem.PerformClick())
                   Assert.True(aiutolettura)
                   Assert.Equal("DISATTIVA AIUTO LETTURA", numeri.AIUTOLETTURAToolStripMenuItem.Text)
                   Sosta(numeri.BtnAulaPozioni)
                   Dim suonato = UltimoSuono(numeri)
                   Assert.NotEqual(Date.MinValue, suonato)
                   ' The classroom's potion buttons and the other trials follow the same setting.
                   numeri.BtnAulaPozioni.PerformClick()
                   Dim aula = Forms.FrmIntro
                   Sosta(aula.BtnConfronto)
                   Assert.NotEqual(Date.MinValue, UltimoSuono(aula))
                   aula.BtnConfronto.PerformClick()
                   Dim confronto = Forms.FrmConfronto
                   Attendi(400)
                   Assert.Equal("DISATTIVA AIUTO LETTURA", confronto.AIUTOLETTURAToolStripMenuItem.Text)
                   confronto.AIUTOLETTURAToolStripMenuItem.PerformClick()
                   Assert.False(aiutolettura)
                   Assert.Equal("ATTIVA AIUTO LETTURA", confronto.AIUTOLETTURAToolStripMenuItem.Text)
                   ' A second's wait makes an unchanged _lastPlay come from the setting being off
                   ' rather than from a debounce.
                   Attendi(1000)
                   Sosta(numeri.BtnAulaPozioni)
                   Assert.Equal(suonato, UltimoSuono(numeri))
               End Sub)
    End Sub

    <Fact>
    Public Sub Suoni_SpentiEAccesiValgonoPerTutteLeProve()
        Esegui(Sub()
                   Dim numeri = Forms.FrmNumeri
                   numeri.Show()
                   ' Switching sounds off in one trial changes the global. The next trial shows
                   ' the matching "ATTIVA SUONI" text.
                   numeri.DISATTIVASUONIToolStripMenuItem.PerformClick()
                   Assert.False(suoni)
                   Assert.Equal("ATTIVA SUONI", numeri.DISATTIVASUONIToolStripMenuItem.Text)
                   numeri.BtnAulaPozioni.PerformClick()
                   Forms.FrmIntro.BtnLineaNumeri.PerformClick()
                   Dim linea = Forms.FrmLineaNumeri
                   Attendi(400)
                   Assert.Equal("ATTIVA SUONI", linea.DISATTIVASUONIToolStripMenuItem.Text)
                   linea.DISATTIVASUONIToolStripMenuItem.PerformClick()
                   Assert.True(suoni)
                   Assert.Equal("DISATTIVA SUONI", linea.DISATTIVASUONIToolStripMenuItem.Text)
                   ' The first trial, shown again, shows the text that matches the setting now.
                   linea.BtnAulaPozioni.PerformClick()
                   Forms.FrmIntro.BtnNumeri.PerformClick()
                   Assert.Equal("DISATTIVA SUONI", numeri.DISATTIVASUONIToolStripMenuItem.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub InformazioniDidattiche_DiOgniProva()
        Esegui(Sub()
                   For Each prova As Object In {Forms.FrmNumeri, Forms.FrmLineaNumeri, Forms.FrmConfronto, Forms.FrmRiordino}
                       prova.Show()
                       ' The item is reached through a non-public property by reflection. Its
                       ' dialog must carry the expected title.
                       Dim voce As ToolStripMenuItem = prova.GetType().GetProperty("INFODIDATTICHEToolStripMenuItem", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(prova)
                       Assert.Equal("Informazioni didattiche", Rispondi(DialogResult.OK, Sub() voce.PerformClick()))
                       prova.Hide()
                   Next
               End Sub)
    End Sub
End Class
