' Runs a number mini-game in which the player collects ten points to win a potion. A start click
' shows the board and calls NuovoOggetto, which deals a counting round while the score is below
' five and an appear/disappear round after that. Keyboard digits and the number buttons pass each
' answer to RispostaEsatta or RispostaSbagliata. These show the outcome, pause with the disattiva
' flag set so input is ignored, and then deal the next round. At ten points Provasuperata raises
' the shared trials count, writes the reward video to a temporary file and plays it, and the
' player's media-ended event lays out the closing screen. The sound and reading-help flags and the
' window layout are shared with other forms, so they are reread each time this form becomes
' visible.
Imports System.IO

Public Class FrmNumeri
    ''' <summary>
    ''' One instance serves every registration made in RegistraControlli.
    ''' </summary>
    Dim AM As New AudioManager(500, 1000)
    ''' <summary>
    ''' Score for this form instance: it decides the round type, and reaching 10 ends the trial.
    ''' Nothing here resets it, so it survives hiding and reshowing the form.
    ''' </summary>
    Dim punti As Integer = 0
    ''' <summary>
    ''' Round type, where 1 is counting and 2 is appear/disappear; NuovoOggetto sets it, and the
    ''' input handlers and voice callbacks read it.
    ''' </summary>
    Dim tipo As Integer
    Dim sorteggio As New Random
    Dim giocoiniziato As Boolean = False
    Dim primoingresso As Boolean = True
    Dim sottotipo As Integer
    ''' <summary>
    ''' Answer for the current round: the number of flasks shown in type 1, or the target count in
    ''' type 2.
    ''' </summary>
    Dim numeroestratto As Integer
    ''' <summary>
    ''' The ten flask pictures, in an order fixed on load; type 2 rounds depend on that order
    ''' because they show and hide a leading run of it.
    ''' </summary>
    Dim arrayPicAmpolla() As PictureBox
    ''' <summary>
    ''' True while the outcome of an answer is on screen, so clicks and keys are ignored until
    ''' NuovoOggetto clears it.
    ''' </summary>
    Dim disattiva As Boolean = False
    ''' <summary>
    ''' Per-slot flag used while scattering flasks so that no slot is picked twice; only indices 0
    ''' to 9 are used.
    ''' </summary>
    Dim ampollauscita(10) As Object
    Dim indiceampolla As Integer
    ''' <summary>
    ''' Previous counting answer, kept so that two rounds in a row never ask for the same number;
    ''' because it starts at 0, the first round is never 0.
    ''' </summary>
    Dim ultimouscito As Integer = 0
    ''' <summary>
    ''' In type 2 rounds, how many flasks are showing; these are always the first entries of
    ''' arrayPicAmpolla.
    ''' </summary>
    Dim ampollevisibili As Integer

    'Vedi modulo layout manager
    Private Sub CentraMediaPlayer()
        ' Integer division centers the player in the client area; for a 1000-pixel-wide client and
        ' a 600-pixel player, Left becomes 200.
        AxWindowsMediaPlayer1.Left = (ClientSize.Width - AxWindowsMediaPlayer1.Width) \ 2
        AxWindowsMediaPlayer1.Top = (ClientSize.Height - AxWindowsMediaPlayer1.Height) \ 2
    End Sub

    'Vedi modulo layout manager
    Private Sub FrmNumeri_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        CentraMediaPlayer()
    End Sub

    'Vedi modulo layout manager
    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' Restores the window state, size and position that the previous form saved through
        ' LayoutManager, so moving between forms keeps the same window.
        WindowState = LayoutManager.LastState
        If LayoutManager.LastState = FormWindowState.Normal Then
            Size = LayoutManager.LastSize
            If LayoutManager.HasLocation Then
                StartPosition = FormStartPosition.Manual
                Location = LayoutManager.LastLocation
            End If
        End If
        ' The sound and reading-help flags are shared and may have been switched on another form,
        ' so the menu captions are rebuilt every time visibility changes.
        If suoni = False Then
            DISATTIVASUONIToolStripMenuItem.Text = "ATTIVA SUONI"
        Else
            DISATTIVASUONIToolStripMenuItem.Text = "DISATTIVA SUONI"
        End If

        If aiutolettura = False Then
            AIUTOLETTURAToolStripMenuItem.Text = "ATTIVA AIUTO LETTURA"
        Else
            AIUTOLETTURAToolStripMenuItem.Text = "DISATTIVA AIUTO LETTURA"
        End If
    End Sub

    'Registra i controlli all'Audio Manager che riproducono i file audio a seconda del passaggio del mouse
    Public Sub RegistraControlli()
        ' Each function chooses its clip at hover time, so it follows the current flags and round,
        ' and returning Nothing means no clip. The instruction label speaks only during a game,
        ' with the clip matching the round type.
        AM.Register(LblInfo, Function()
                                 If aiutolettura = False Then
                                     Return Nothing
                                 End If
                                 If giocoiniziato = True Then
                                     Select Case tipo
                                         Case 1
                                             Return My.Resources.consegna_conta
                                         Case 2
                                             Return My.Resources.consegna_fai_apparire
                                         Case Else
                                             Return Nothing
                                     End Select
                                 End If
                             End Function, False, True)
        ' Before the game the start button reads its own label; once the game runs, it plays the
        ' help clip instead.
        AM.Register(BtnVia, Function()
                                If aiutolettura = False Then
                                    Return Nothing
                                End If
                                If giocoiniziato = False Then
                                    Return My.Resources.btn_via
                                Else
                                    Return My.Resources.aiuto
                                End If
                            End Function, False, True)
        AM.Register(BtnAulaPozioni, Function()
                                        If aiutolettura = False Then
                                            Return Nothing
                                        End If
                                        Return My.Resources.ritorna_aula
                                    End Function, False, True)
        ' Buttons 2 and 7 become the disappear and appear buttons in type 2 rounds; in counting
        ' rounds the function reaches its end and returns Nothing, so they stay silent.
        AM.Register(BtnNumero2, Function()
                                    If aiutolettura = False Then
                                        Return Nothing
                                    End If
                                    If tipo = 2 Then Return My.Resources.scompari
                                End Function, False, True)
        AM.Register(BtnNumero7, Function()
                                    If aiutolettura = False Then
                                        Return Nothing
                                    End If
                                    If tipo = 2 Then Return My.Resources.appari
                                End Function, False, True)

        ' The clip follows the count of trials passed, the same count that picks the message text
        ' in Provasuperata.
        AM.Register(LblProvaSuperata, Function()
                                          If aiutolettura = False Then Return Nothing
                                          Select Case provesuperate
                                              Case 1
                                                  Return My.Resources.prova_superata1
                                              Case 2
                                                  Return My.Resources.prova_superata2
                                              Case 3
                                                  Return My.Resources.prova_superata3
                                              Case 4
                                                  Return My.Resources.prova_superata4
                                              Case Else
                                                  Return Nothing
                                          End Select
                                      End Function, False, True)
    End Sub

    'Attiva la composizione della finestra per ridurre lo sfarfallio
    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' OR keeps the base extended styles and adds composited painting.
            cp.ExStyle = cp.ExStyle Or &H2000000 ' WS_EX_COMPOSITED
            Return cp
        End Get
    End Property

    'Riproduce un file audio dal file Resources
    Private Sub PlaySoundFromResources(resStream As UnmanagedMemoryStream)
        ' Any playback error is swallowed, so a missing or unreadable sound never stops the game.
        Try
            ' Riproduci il suono
            Using player As New Media.SoundPlayer(resStream)
                ' Blocks the UI thread until the clip ends, which also holds back the steps that
                ' follow in the answer handlers.
                player.PlaySync() ' riproduzione sincrona bloccante ma breve
            End Using
        Catch ex As Exception
        End Try
    End Sub

    'Richiama alla risorsa audio suono_ok
    Private Sub PlayVictorySound()
        PlaySoundFromResources(My.Resources.suono_ok)
    End Sub

    'Richiama alla risorsa audio suono_ko
    Private Sub PlayFailureSound()
        PlaySoundFromResources(My.Resources.suono_ko)
    End Sub

    'Clic sul pulsante via, che ha due funzioni
    Private Sub BtnVia_Click(sender As Object, e As EventArgs) Handles BtnVia.Click
        ' Acts only while no game is running; the button is then disabled, so later clicks never
        ' reach this handler.
        If giocoiniziato = False Then
            PanelButton.Visible = True
            TableLayoutPanel2.Visible = True
            LblPunti.Text = $"PUNTI: {punti}"
            LblPunti.Visible = True
            ' The way back to the classroom stays disabled until the trial is won.
            BtnAulaPozioni.Enabled = False
            BtnAulaPozioni.BackgroundImage = My.Resources.sfondo_puls_aula_disatt
            Contenitore.Visible = True
            giocoiniziato = True
            BtnVia.BackgroundImage = My.Resources.sfondo_puls_via_disatt
            Bordo1.Visible = True
            Bordo2.Visible = True
            BackgroundImage = My.Resources.oriental
            BackgroundImageLayout = ImageLayout.Tile
            BtnVia.Enabled = False
            NuovoOggetto()
        End If
    End Sub

    'Crea il gioco
    Public Sub NuovoOggetto()
        ' Clears the input lock set by the answer handlers, so the new round accepts answers.
        disattiva = False
        PicEsito.Visible = False

        ' Points 0 to 4 give counting rounds and points 5 to 9 give appear/disappear rounds. For
        ' example, the fifth correct answer (punti = 5) starts the first appear/disappear round.
        If punti < 5 Then
            tipo = 1
        Else
            tipo = 2
        End If
        ' Type 1 shows a random scatter of flasks to count; type 2 shows a target number and lets
        ' the player add or remove flasks.
        Select Case tipo
            Case 1
                Contenitore.BackgroundImage = My.Resources.sfondotavolo
                Contenitore.Visible = True
                LblInfo.Text = "CONTA LE AMPOLLE SUL TAVOLO E CLICCA SUL NUMERO GIUSTO, OPPURE DIGITA IL NUMERO SULLA TASTIERA. ATTENZIONE AL NUMERO 0!"

                'Rende invisibili tutti gli oggetti
                For i As Integer = 0 To 9
                    ' Every slot flag is cleared and every flask hidden before the new scatter is
                    ' dealt.
                    ampollauscita(i) = False
                    arrayPicAmpolla(i).Visible = False
                Next
                'Assegna la risposta esatta in maniera randomica
                Do
                    ' Draws 0 to 9 and redraws until the value differs from the previous answer;
                    ' for example, after a 4, a drawn 4 is discarded.
                    numeroestratto = sorteggio.Next(0, 10)
                Loop Until numeroestratto <> ultimouscito
                ultimouscito = numeroestratto

                'Rende visibili in maniera randomica tante ampolle quanto il numero estratto
                For i As Integer = 0 To numeroestratto - 1
                    If numeroestratto = 0 Then Exit For
                    ' Picks random slots until it finds an unused one, so exactly numeroestratto
                    ' distinct flasks appear; with 9 flasks in 10 slots, the last pick may take
                    ' several draws.
                    Do
                        indiceampolla = sorteggio.Next(0, 10)
                    Loop Until ampollauscita(indiceampolla) = False
                    arrayPicAmpolla(indiceampolla).Visible = True
                    ampollauscita(indiceampolla) = True
                Next

            Case 2
                ' All ten digit buttons are hidden, and three are brought back with new images: 2
                ' removes a flask, 7 adds one and 9 confirms.
                Dim Btnnumeri() = {BtnNumero0, BtnNumero1, BtnNumero2, BtnNumero3, BtnNumero4, BtnNumero5, BtnNumero6, BtnNumero7, BtnNumero8, BtnNumero9}
                For i As Integer = 0 To 9
                    Btnnumeri(i).Visible = False
                Next
                For i As Integer = 0 To 9
                    arrayPicAmpolla(i).Visible = False
                Next
                ampollevisibili = 0

                Contenitore.BackgroundImage = My.Resources.sfondotavolo
                Contenitore.Visible = True
                LblInfo.Text = "FAI APPARIRE O SPARIRE LE AMPOLLE RISPETTANDO IL NUMERO INDICATO, POI PREMI OK, OPPURE IL TASTO INVIO SULLA TASTIERA. "
                'Assegna in maniera randomica il numero
                numeroestratto = sorteggio.Next(0, 10)
                Do
                    ampollevisibili = sorteggio.Next(0, 11)
                Loop Until ampollevisibili <> numeroestratto
                LblNumeroDato.Font = New Font("Arial", 36, FontStyle.Bold)
                LblNumeroDato.Text = numeroestratto.ToString
                LblNumeroDato.Visible = True
                ' The target label goes into row 0 of the button grid, spanning columns 4 and 5.
                TableLayoutPanel2.Controls.Add(LblNumeroDato)
                LblNumeroDato.Dock = DockStyle.Fill
                TableLayoutPanel2.SetRow(LblNumeroDato, 0)
                TableLayoutPanel2.SetColumn(LblNumeroDato, 4)
                TableLayoutPanel2.SetColumnSpan(LblNumeroDato, 2)

                TableLayoutPanel2.SetColumn(BtnNumero2, 1)
                TableLayoutPanel2.SetColumnSpan(BtnNumero2, 2)
                BtnNumero2.BackgroundImage = My.Resources.button_invisibile
                BtnNumero2.BackgroundImageLayout = ImageLayout.Zoom
                BtnNumero2.Text = ""
                BtnNumero2.Visible = True
                BtnNumero7.BackgroundImage = My.Resources.button_visibile
                TableLayoutPanel2.SetColumnSpan(BtnNumero7, 2)
                BtnNumero7.Text = ""
                BtnNumero7.Visible = True
                BtnNumero7.BackgroundImageLayout = ImageLayout.Zoom
                BtnNumero9.Text = ""
                BtnNumero9.BackgroundImage = My.Resources.sfondo_ok
                BtnNumero9.Visible = True

                ' Shows the first ampollevisibili flasks in array order, which the add and remove
                ' buttons rely on.
                For i As Integer = 0 To ampollevisibili - 1
                    arrayPicAmpolla(i).Visible = True
                Next
        End Select
    End Sub

    Private Sub FrmNumeri_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Keyboard answers count only in counting rounds, since type 2 rounds answer through the
        ' OK button. The last character of the key name gives the digit, so D5 and NumPad5 both
        ' read as 5 before being compared with the answer.
        If giocoiniziato And tipo = 1 And disattiva = False Then
            'Controlla che il tasto premuto sulla tastiera sia un numero (compreso tra 0 e 9) o numero del tastierino numerico
            If (e.KeyCode >= Keys.D0 And e.KeyCode <= Keys.D9) OrElse (e.KeyCode >= Keys.NumPad0 And e.KeyCode <= Keys.NumPad9) Then
                'Se viene premuto un numero della tastiera controlla che sia effettivamente il numero estratto
                If Convert.ToInt32(Char.GetNumericValue(e.KeyCode.ToString().Last())) = numeroestratto Then
                    RispostaEsatta()
                Else
                    RispostaSbagliata()
                End If
            End If
        End If
    End Sub

    Private Sub Pulsanti_Click(sender As Object, e As EventArgs) Handles BtnNumero3.Click, BtnNumero9.Click, BtnNumero8.Click, BtnNumero7.Click, BtnNumero6.Click, BtnNumero5.Click, BtnNumero4.Click, BtnNumero2.Click, BtnNumero1.Click, BtnNumero0.Click
        Dim Btnnumeri() = {BtnNumero0, BtnNumero1, BtnNumero2, BtnNumero3, BtnNumero4, BtnNumero5, BtnNumero6, BtnNumero7, BtnNumero8, BtnNumero9}
        ' The sender's position in the array is the digit the button stands for; in the type 2
        ' layout, positions 2, 7 and 9 mean remove, add and confirm.
        Dim num As Integer = Array.IndexOf(Btnnumeri, sender)

        If disattiva = False Then
            If tipo = 1 Then
                ' Caso conta gli oggetti sul tavolo
                If num = numeroestratto Then
                    ' Risposta corretta
                    RispostaEsatta()
                Else
                    ' Risposta errata
                    RispostaSbagliata()
                End If
            ElseIf tipo = 2 And num = 2 Then
                If ampollevisibili <> 0 Then
                    ' Hides the last visible flask, so the visible ones stay a leading run; at
                    ' zero the click does nothing.
                    arrayPicAmpolla(ampollevisibili - 1).Visible = False
                    ampollevisibili = ampollevisibili - 1
                    ' Focus moves to the OK button, so Enter confirms the count as the
                    ' instructions say.
                    BtnNumero9.Focus()
                End If
            ElseIf tipo = 2 And num = 7 Then
                ' Shows the next flask in order; when all ten are visible the click does nothing.
                If ampollevisibili <> 10 Then
                    arrayPicAmpolla(ampollevisibili).Visible = True
                    ampollevisibili = ampollevisibili + 1
                    BtnNumero9.Focus()
                End If
            ElseIf tipo = 2 And num = 9 Then
                ' Confirming compares the current count with the target; a mismatch is a wrong
                ' answer.
                If ampollevisibili = numeroestratto Then
                    ' Risposta corretta
                    RispostaEsatta()
                Else
                    ' Risposta errata
                    RispostaSbagliata()
                End If
            End If

        End If
    End Sub

    'Schermo che appare quando la prova è stata superata
    Private Sub Provasuperata()
        PanelButton.Visible = False
        ' Marks this trial as done and raises the shared count of passed trials, which picks the
        ' message below and the matching reading-help clip.
        provasuperatanumeri = True
        provesuperate = provesuperate + 1
        LblInfo.Text = ""
        LblInfo.Enabled = False
        Select Case provesuperate
            Case 1
                LblProvaSuperata.Text = "COMPLIMENTI!" & vbCrLf & "HAI CONQUISTATO LA TUA " & vbCrLf & "PRIMA POZIONE!" & vbCrLf & " TORNA IN AULA " & vbCrLf & " E SCEGLI UN'ALTRA SFIDA. "
            Case 2
                LblProvaSuperata.Text = "COMPLIMENTI! " & vbCrLf & "HAI CONQUISTATO LA TUA" & vbCrLf & " SECONDA POZIONE! " & vbCrLf & " TORNA IN AULA " & vbCrLf & " E SCEGLI UN'ALTRA SFIDA. "
            Case 3
                LblProvaSuperata.Text = "COMPLIMENTI! " & vbCrLf & "HAI CONQUISTATO LA TUA " & vbCrLf & "TERZA POZIONE!" & vbCrLf & " TORNA IN AULA " & vbCrLf & " E SCEGLI UN'ALTRA SFIDA. "
            Case 4
                LblProvaSuperata.Text = "COMPLIMENTI! " & vbCrLf & "HAI CONQUISTATO " & vbCrLf & "L'ULTIMA POZIONE! " & vbCrLf & " TORNA IN AULA. " & vbCrLf & " TI ATTENDE UNA SORPRESA!. "
        End Select

        ' Carica il video dalla Resources e lo salva temporaneamente
        Dim resourceVideo As Byte() = My.Resources.pozione_prova1
        ' The video resource is written to a fixed file in the temp folder, replacing any earlier
        ' copy, and the player control then loads it by path.
        tempPath = Path.Combine(Path.GetTempPath(), "tempVideo.mp4")
        File.WriteAllBytes(tempPath, resourceVideo)

        ' If the player throws, the catch shows a notice and builds much the same end screen as
        ' the media-ended handler, so the player can still return to the classroom.
        Try
            ' Riproduce il video dal file temporaneo
            AxWindowsMediaPlayer1.uiMode = "none"
            AxWindowsMediaPlayer1.settings.volume = 80
            AxWindowsMediaPlayer1.settings.mute = False
            AxWindowsMediaPlayer1.URL = tempPath
            AxWindowsMediaPlayer1.Ctlcontrols.play()
            AxWindowsMediaPlayer1.stretchToFit = True
            AxWindowsMediaPlayer1.Visible = True
        Catch ex As Exception
            AxWindowsMediaPlayer1.Visible = False
            MessageBox.Show("IL VIDEO NON PUO' ESSERE RIPRODOTTO, MA PUOI COMUNQUE CONTINUARE IL GIOCO.")
            PanelButton.Visible = True
            Contenitore.Visible = False
            Bordo1.Visible = False
            Bordo2.Visible = False
            LblProvaSuperata.Left = (ClientSize.Width - LblProvaSuperata.Width) / 2
            LblProvaSuperata.Top = (ClientSize.Height - LblProvaSuperata.Height) / 2
            LblProvaSuperata.Visible = True
            LblProvaSuperata.BringToFront()
            BtnAulaPozioni.BackgroundImage = My.Resources.sfondo_puls_aula
            BtnAulaPozioni.Enabled = True
            PanelButton.SetCellPosition(BtnAulaPozioni, New TableLayoutPanelCellPosition(1, 0))
            PanelButton.SetRowSpan(BtnAulaPozioni, 2)
        End Try
    End Sub

    ' Evento per gestire il cambiamento di stato del video
    Private Sub AxWindowsMediaPlayer1_PlayStateChange(sender As Object, e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles AxWindowsMediaPlayer1.PlayStateChange
        ' State 8 is the player's media-ended state: the end screen comes once the video is over.
        If e.newState = 8 Then
            'Ho messo uno sleep del timer perchè a volte, velocemente, appariva una schermata nera
            System.Threading.Thread.Sleep(1000)
            ' The sleep above blocks the UI thread for a second. After it, the player is closed
            ' and cleared, the board is emptied, and only the success message and the classroom
            ' button remain usable.
            AxWindowsMediaPlayer1.Visible = False
            AxWindowsMediaPlayer1.close()
            AxWindowsMediaPlayer1.URL = ""
            PanelButton.Visible = True
            Bordo1.Visible = True
            Bordo2.Visible = True
            Contenitore.Visible = True
            Contenitore.BackgroundImage = Nothing
            LblProvaSuperata.BringToFront()
            LblProvaSuperata.Visible = True
            BtnAulaPozioni.Enabled = True
            BtnAulaPozioni.BackgroundImage = My.Resources.sfondo_puls_aula
            TableLayoutPanel2.Visible = False
            ' The classroom button is moved to cell (1, 0) and spans two rows, taking the space of
            ' the hidden controls.
            PanelButton.SetCellPosition(BtnAulaPozioni, New TableLayoutPanelCellPosition(1, 0))
            PanelButton.SetRowSpan(BtnAulaPozioni, 2)
            BtnAulaPozioni.Visible = True
            LblPunti.Visible = False
            AxWindowsMediaPlayer1.Ctlcontrols.stop()
        End If
    End Sub

    Private Sub AIUTOLETTURAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AIUTOLETTURAToolStripMenuItem.Click
        ' Switching off restores the normal cursor on the instructions; switching on plays a voice
        ' notice and sets a hand cursor as a hint to hover.
        If aiutolettura Then
            aiutolettura = False
            LblInfo.Cursor = Cursors.Default
            AIUTOLETTURAToolStripMenuItem.Text = "ATTIVA AIUTO LETTURA"
        Else
            aiutolettura = True
            Try
                My.Computer.Audio.Play(My.Resources.aiutolettura, AudioPlayMode.Background)
            Catch ex As Exception
                MessageBox.Show("Errore durante la riproduzione del suono: " & ex.Message)
            End Try
            MsgBox("HAI ATTIVATO L'AIUTO ALLA LETTURA. PASSA IL MOUSE SUL TESTO PER SENTIRE IL COMANDO VOCALE")
            LblInfo.Cursor = Cursors.Hand
            AIUTOLETTURAToolStripMenuItem.Text = "DISATTIVA AIUTO LETTURA"
        End If

    End Sub

    ''' <summary>
    ''' Application.Exit closes every form, the hidden ones too.
    ''' </summary>
    Private Sub EsciToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ESCIToolStripMenuItem.Click
        ' Mostra un MessageBox con Yes e No
        Dim result = MessageBox.Show("Sei sicuro di voler uscire?", "Conferma uscita", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        ' Verifica quale pulsante è stato premuto
        If result = DialogResult.Yes Then
            ' Chiude l'applicazione
            Application.Exit()
        End If
    End Sub

    Private Sub Form_closing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Only a close made by the user asks for confirmation. A close caused by Application.Exit
        ' carries a different reason, so the question is not asked twice.
        If e.CloseReason = CloseReason.UserClosing Then
            ' Mostra il messaggio di conferma
            Dim result = MessageBox.Show("Sei sicuro di voler uscire?", "Conferma uscita", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If result = DialogResult.No Then
                e.Cancel = True ' Annulla la chiusura
            Else
                ' Se l'utente conferma, procedi con la chiusura dell'applicazione
                Application.Exit() ' Forza la chiusura completa dell'app
            End If
        End If

    End Sub

    Private Sub DisattivaSuoniToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DISATTIVASUONIToolStripMenuItem.Click
        ' Toggles the shared sound flag, which gates the success, failure and applause sounds.
        If suoni Then
            suoni = False
            DISATTIVASUONIToolStripMenuItem.Text = "ATTIVA SUONI"
            Exit Sub
        End If

        suoni = True
        DISATTIVASUONIToolStripMenuItem.Text = "DISATTIVA SUONI"
    End Sub

    Private Sub TORNAINAULAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TORNAINAULAToolStripMenuItem.Click
        ' Saves this window's layout for the next form, stops any voice clip and hides this form
        ' rather than closing it, so its score and round state are kept for a return.
        LayoutManager.Salva(Me)
        My.Computer.Audio.Stop()
        FrmIntro.Show()
        Hide()
    End Sub

    Private Sub INFODIDATTICHEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles INFODIDATTICHEToolStripMenuItem.Click
        MessageBox.Show("CONTENUTI" + vbCrLf + "- Associazione quantità-numero." + vbCrLf + "- I numeri da 0 a 9" + vbCrLf + "OBIETTIVI" + vbCrLf + "- Associare quantità e simboli numerici." + vbCrLf + "- Contare oggetti in senso progressivo  e regressivo", "Informazioni didattiche")
    End Sub

    ''' <summary>
    ''' Same steps as the classroom menu item, available once the trial is won.
    ''' </summary>
    Private Sub BtnAulaPozioni_Click(sender As Object, e As EventArgs) Handles BtnAulaPozioni.Click
        LayoutManager.Salva(Me)
        My.Computer.Audio.Stop()
        FrmIntro.Show()
        Hide()
    End Sub

    Private Async Sub FrmNumeri_load(sender As Object, e As EventArgs) Handles Me.Load
        WindowState = FormWindowState.Maximized

        ' Centers the flask panel and the outcome picture inside the board.
        AntiFlickerFlowLayoutPanel1.Left = (Contenitore.Width - AntiFlickerFlowLayoutPanel1.Width) \ 2
        AntiFlickerFlowLayoutPanel1.Top = (Contenitore.Height - AntiFlickerFlowLayoutPanel1.Height) \ 2
        PicEsito.Left = (Contenitore.Width - PicEsito.Width) \ 2
        PicEsito.Top = (Contenitore.Height - PicEsito.Height) \ 2
        ' Fixes the flask order used by every round; the game elements stay hidden until the start
        ' button is pressed.
        arrayPicAmpolla = {PictureBox9, PicAmpolla7, PictureBox2, PictureBox8, PictureBox7, PictureBox6, PictureBox5, PictureBox4, PictureBox3, PictureBox1}
        LblPunti.Visible = False
        BtnAulaPozioni.Visible = True
        Bordo1.Visible = False
        Bordo2.Visible = False
        Contenitore.Visible = False
        TableLayoutPanel2.Visible = False
        CentraMediaPlayer()

        LblInfo.Text = "PER CONQUISTARE LA POZIONE CHE RENDE INVISIBILI DEVI RAGGIUNGERE 10 PUNTI."
        RegistraControlli()
        If primoingresso Then
            ' The intro clip plays after a short wait and only on the first load of this instance.
            Await Task.Delay(200)
            My.Computer.Audio.Play(My.Resources.info_prova1, AudioPlayMode.Background)
            primoingresso = False
        End If


    End Sub

    Private Async Sub RispostaEsatta()
        ' Locks input at once, so a second click or key during the feedback pause cannot count
        ' twice.
        disattiva = True
        punti = punti + 1
        LblPunti.Text = $"PUNTI: {punti}"
        ' At 10 points the applause plays and the win screen follows after 3.5 seconds. The
        ' disattiva flag stays set, so no further answer counts.
        If punti = 10 Then
            If suoni Then My.Computer.Audio.Play(My.Resources.applauso, AudioPlayMode.Background)
            Await Task.Delay(3500)
            Provasuperata()
        Else
            PicEsito.Image = My.Resources.follettook
            PicEsito.Visible = True
            If suoni Then PlayVictorySound()
            For i As Integer = 0 To 9
                arrayPicAmpolla(i).Visible = False
            Next
            ' The await keeps the form responsive during the 1.5-second pause before the next
            ' round.
            Await Task.Delay(1500)
            NuovoOggetto()
        End If
    End Sub

    Private Async Sub RispostaSbagliata()
        ' A wrong answer costs no points: after the same pause, a new round of the type matching
        ' the score is dealt.
        disattiva = True
        PicEsito.Image = My.Resources.follettoko
        PicEsito.Visible = True
        If suoni Then PlayFailureSound()
        For i As Integer = 0 To 9
            arrayPicAmpolla(i).Visible = False
        Next
        Await Task.Delay(1500)
        NuovoOggetto()
    End Sub
End Class
