''' <summary>
''' Checks the classroom's role as hub, where every trial opens and where play returns: startup, the
''' exit prompt, winning a trial, carrying the window layout back, and the disabled buttons and
''' certificate. Tests set the shared globals (provesuperate and the four flags) directly to reach a
''' state. Private fields are read and written with Campo and ImpostaCampo.
''' </summary>
Public Class AulaTest
    <Fact>
    Public Sub Avvio_ApreLAulaDaCuiSiAprono_LeQuattroProve()
        Esegui(Sub()
                   Dim app = Corso_Pozioni_Magiche.My.MyProject.Application
                   Dim nascosto = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                   ' OnCreateMainForm is what the application runs at startup. The assertion then
                   ' expects its main form to be the default instance Forms.FrmIntro, the same one
                   ' the trials return to.
                   app.GetType().GetMethod("OnCreateMainForm", nascosto).Invoke(app, Nothing)
                   Dim aula As FrmIntro = app.GetType().GetProperty("MainForm", nascosto).GetValue(app)
                   Assert.Same(Forms.FrmIntro, aula)
                   aula.Show()
                   Dim prove As New Dictionary(Of Button, Form) From {{aula.BtnNumeri, Forms.FrmNumeri}, {aula.BtnLineaNumeri, Forms.FrmLineaNumeri}, {aula.BtnConfronto, Forms.FrmConfronto}, {aula.BtnRiordino, Forms.FrmRiordino}}
                   For Each coppia In prove
                       ' The click goes through ApriProva: the trial is shown and the classroom
                       ' hidden.
                       coppia.Key.PerformClick()
                       Attendi(100)
                       Assert.True(coppia.Value.Visible)
                       Assert.False(aula.Visible)
                       coppia.Value.Hide()
                       ' Showing the classroom again raises VisibleChanged, so MostraPozioni
                       ' re-runs before the next button is clicked.
                       aula.Show()
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub Esci_ChiedeConferma()
        Esegui(Sub()
                   Dim aula = Forms.FrmIntro
                   aula.Show()
                   Dim numeri = Forms.FrmNumeri
                   numeri.Show()
                   ' Answering No to the "Conferma uscita" prompt, both from the ESCI item and
                   ' from Close, must leave the trial open.
                   Dim titolo = Rispondi(DialogResult.No, Sub() numeri.ESCIToolStripMenuItem.PerformClick())
                   Assert.Equal("Conferma uscita", titolo)
                   Assert.True(numeri.Visible)
                   titolo = Rispondi(DialogResult.No, Sub() numeri.Close())
                   Assert.Equal("Conferma uscita", titolo)
                   Assert.True(numeri.Visible)
                   Dim motivo As CloseReason = CloseReason.None
                   ' Records why the hidden classroom closes. Answering Yes leads to
                   ' ApplicationExitCall, which FrmIntro's FormClosing lets through without a
                   ' second prompt, and both windows end up disposed.
                   AddHandler aula.FormClosing, Sub(s, e) motivo = e.CloseReason
                   Rispondi(DialogResult.Yes, Sub() numeri.ESCIToolStripMenuItem.PerformClick())
                   Attendi(100)
                   Assert.Equal(CloseReason.ApplicationExitCall, motivo)
                   Assert.True(aula.IsDisposed, "disposed")
                   Assert.True(numeri.IsDisposed, "disposed n")
               End Sub)
    End Sub

    <Fact>
    Public Sub ProvaSuperata_VideoPoiPergamenaEViaDelRitorno()
        Esegui(Sub()
                   ' Three trials already won and 9 points make the next right answer the tenth of
                   ' the fourth trial. That is why "L'ULTIMA POZIONE" and provesuperate 4 are
                   ' expected.
                   provesuperate = 3
                   Dim f = Via(Forms.FrmConfronto)
                   ImpostaCampo(f, "punti", 9)
                   Dim maggiore As Integer = Campo(f, "numeromaggiore")
                   ' The first round asks for the larger number, so the label showing
                   ' numeromaggiore is the right one.
                   Clicca({f.LblPrimoNumero, f.LblSecondoNumero, f.LblTerzoNumero}.First(Function(l) l.Text = maggiore.ToString()))
                   ' The video shows when the buttons' panel, that stands above the player, is hidden.
                   AttendiFinche(Function() Not f.PanelButton.Visible)
                   Assert.Equal(tempPath, f.AxWindowsMediaPlayer1.URL)
                   Assert.True(IO.File.Exists(tempPath))
                   ' AxWindowsMediaPlayer's timer reports state 8 (media ended) 1000 ms after
                   ' play. The panel coming back shows the form reacted to the end of the video.
                   AttendiFinche(Function() f.PanelButton.Visible)
                   Assert.False(f.AxWindowsMediaPlayer1.Visible)
                   Assert.True(f.LblProvaSuperata.Visible)
                   Assert.Contains("L'ULTIMA POZIONE", f.LblProvaSuperata.Text)
                   Assert.Equal(4, provesuperate)
                   Assert.False(f.BtnVia.Enabled)
                   ' After the win BtnVia stays disabled, and BtnAulaPozioni leads back to the
                   ' classroom.
                   f.BtnAulaPozioni.PerformClick()
                   Assert.True(Forms.FrmIntro.Visible)
                   Assert.False(f.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub TornaInAula_LaProvaTieneIPunti_LAulaLaFinestra()
        Esegui(Sub()
                   Dim f = Via(Forms.FrmNumeri)
                   ' Cifre is indexed by digit, so this clicks the button for the drawn number and
                   ' scores 1 point. The 1700 ms wait lets the round end before the window is
                   ' changed.
                   Cifre(f)(Campo(f, "numeroestratto")).PerformClick()
                   Attendi(1700)
                   ' A normal 1100 by 800 window at (20, 30). The trial saves it when returning,
                   ' and FrmIntro's VisibleChanged applies it, with StartPosition Manual, so the
                   ' classroom matches exactly.
                   f.WindowState = FormWindowState.Normal
                   f.Size = New Size(1100, 800)
                   f.Location = New Point(20, 30)
                   Attendi(100)
                   f.TORNAINAULAToolStripMenuItem.PerformClick()
                   Dim aula = Forms.FrmIntro
                   Attendi(100)
                   Assert.True(aula.Visible)
                   Assert.False(f.Visible)
                   Assert.Equal(FormWindowState.Normal, aula.WindowState)
                   Assert.Equal(New Size(1100, 800), aula.Size)
                   Assert.Equal(New Point(20, 30), aula.Location)
                   ' Reopening gives back the same instance with its 1 point, because trials are
                   ' hidden and never closed.
                   aula.BtnNumeri.PerformClick()
                   Assert.Same(f, Forms.FrmNumeri)
                   Assert.True(f.Visible)
                   Assert.Equal(1, Campo(f, "punti"))
                   Assert.Equal("PUNTI: 1", f.LblPunti.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' Windows never shown keep the state they are given: under Xvfb no window manager maximizes
    ''' a shown one.
    ''' </summary>
    <Fact>
    Public Sub LayoutManager_FinestraNormaleEMassimizzata()
        Esegui(Sub()
                   ' This window is never shown. Salva stores Normal, its size and its location,
                   ' and sets HasLocation.
                   Using normale As New Form With {.StartPosition = FormStartPosition.Manual, .Size = New Size(1100, 800), .Location = New Point(20, 30)}
                       LayoutManager.Salva(normale)
                   End Using
                   Assert.Equal(FormWindowState.Normal, LayoutManager.LastState)
                   Assert.Equal(New Size(1100, 800), LayoutManager.LastSize)
                   Assert.Equal(New Point(20, 30), LayoutManager.LastLocation)
                   Assert.True(LayoutManager.HasLocation)
                   ' A maximized window keeps only its state: the next form takes no size from it.
                   Using massimizzata As New Form With {.WindowState = FormWindowState.Maximized, .Size = New Size(1200, 900)}
                       LayoutManager.Salva(massimizzata)
                   End Using
                   Assert.Equal(FormWindowState.Maximized, LayoutManager.LastState)
                   Assert.Equal(New Size(1100, 800), LayoutManager.LastSize)
                   Dim aula = Forms.FrmIntro
                   aula.Show()
                   Assert.NotEqual(New Size(1100, 800), aula.Size)
               End Sub)
    End Sub

    <Fact>
    Public Sub Aula_SpegneLePozioniVinte_ConTutteEQuattroMostraLAttestato()
        Esegui(Sub()
                   ' Only the number-line trial is won, so only its button is disabled and the
                   ' certificate stays hidden.
                   provasuperatalineanumeri = True
                   Dim aula = Forms.FrmIntro
                   aula.Show()
                   Assert.True(aula.BtnNumeri.Enabled)
                   Assert.False(aula.BtnLineaNumeri.Enabled)
                   Assert.True(aula.BtnConfronto.Enabled)
                   Assert.True(aula.BtnRiordino.Enabled)
                   Assert.False(aula.PicAttestato.Visible)
                   provasuperatanumeri = True
                   provasuperataconfronto = True
                   provasuperatariordino = True
                   ' Hide then Show re-runs MostraPozioni. With all four flags true, the
                   ' certificate replaces the button panel.
                   aula.Hide()
                   aula.Show()
                   Assert.True(aula.PicAttestato.Visible)
                   Assert.False(aula.PanelButton.Visible)
               End Sub)
    End Sub
End Class
