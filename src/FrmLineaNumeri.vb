' A two-part number-line exercise. First the child drags ten digit pieces, 0 to 9, onto a row of
' empty slots. Then the child answers successor and predecessor questions by clicking digit
' buttons or typing digits. BtnVia_Click drives both phases. Its first press builds the drag
' exercise through CaricaLabel and the drag handlers. Once lbl_MouseUp finds every piece placed,
' it sets giocoiniziato and re-enables VIA, and the next press asks the first question. Answers
' flow from KeyDown or Pulsanti_Click to RispostaEsatta or RispostaSbagliata, which call
' NuovoOggetto for the next question until punti reaches 5 and Provasuperata plays the reward
' video. The fields tipo, numeroestratto and disattiva tie every answer handler to the current
' question.
Imports System.IO
Imports System.Media
Public Class FrmLineaNumeri


    Private AM As New AudioManager(500, 1000)
    ''' <summary>
    ''' Counts correct answers in the second exercise only; a wrong answer never lowers or resets
    ''' it, and reaching 5 ends the exercise in RispostaEsatta.
    ''' </summary>
    Private punti As Integer = 0
    ''' <summary>
    ''' Stays 0 until VIA starts the second exercise, then holds 1 (ask the successor) or 2 (ask the
    ''' predecessor), alternated by NuovoOggetto; while it is 0 no Select Case in the answer
    ''' handlers matches, so digits are ignored.
    ''' </summary>
    Private tipo As Integer
    Dim sorteggio As New Random()
    ''' <summary>
    ''' False during the drag exercise; lbl_MouseUp sets it after the last piece is placed, which
    ''' switches BtnVia_Click to its second branch and lets KeyDown accept digits.
    ''' </summary>
    Private giocoiniziato As Boolean = False
    Dim primoingresso As Boolean = True
    Dim sottotipo As Integer
    ''' <summary>
    ''' The number shown in the current question: 0 to 8 for a successor question, 1 to 9 for a
    ''' predecessor question, so the expected answer is always a single digit from 0 to 9.
    ''' </summary>
    Dim numeroestratto As Integer
    Dim valoreinserito As Integer
    ''' <summary>
    ''' Set when VIA starts the second exercise; after that a click on VIA changes nothing, and
    ''' holding it down only shows Pic_Aiuto.
    ''' </summary>
    Dim aiuto As Boolean = False
    Dim dragOffset As Point
    Private controllonumero As Integer
    ''' <summary>
    ''' True only between MouseDown and MouseUp on a piece, so MouseMove moves a piece only while
    ''' the button is held.
    ''' </summary>
    Private drag As Boolean = False
    ''' <summary>
    ''' Set by the first answer to a question, so a second click or key press counts for nothing
    ''' until NuovoOggetto asks the next one; after the fifth point it stays set.
    ''' </summary>
    Dim disattiva As Boolean = False
    ''' <summary>
    ''' offset is the grab point inside the piece and iniLoc is the piece's location when it was
    ''' pressed, used to send a wrong or missed drop back.
    ''' </summary>
    Private offset, iniLoc As Point
    ''' <summary>
    ''' Integer division centres the player; for example, a client width of 1000 and a player width
    ''' of 600 give Left 200. Resize and Load both call it so the player stays centred.
    ''' </summary>
    Private Sub CentraMediaPlayer()
        AxWindowsMediaPlayer1.Left = (ClientSize.Width - AxWindowsMediaPlayer1.Width) \ 2
        AxWindowsMediaPlayer1.Top = (ClientSize.Height - AxWindowsMediaPlayer1.Height) \ 2
    End Sub
    Private Sub FrmLineaNumeri_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        CentraMediaPlayer()
    End Sub
    'Mantiene lo stato'
    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged

        ' VisibleChanged fires on both show and hide; this restores the layout that the classroom
        ' buttons save through LayoutManager.Salva before hiding the form.
        Me.WindowState = LayoutManager.LastState

        ' Ripristina dimensioni/location solo se non MINIMIZED o MAXIMIZED
        If LayoutManager.LastState = FormWindowState.Normal Then
            Me.Size = LayoutManager.LastSize
            If LayoutManager.HasLocation Then
                Me.StartPosition = FormStartPosition.Manual
                Me.Location = LayoutManager.LastLocation
            End If
        End If
        ' Each menu caption names the action a click will take, so it shows the opposite of the
        ' current suoni and aiutolettura values.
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
    ''' <summary>
    ''' Each provider is called when the help is requested, so it reads the current aiutolettura,
    ''' tipo and provesuperate values. Returning Nothing means no sound.
    ''' </summary>
    Public Sub RegistraControlli()
        ' Etichetta/Pannello Info
        AM.Register(LblInfo,
                Function()
                    ' Every provider below returns Nothing while aiutolettura is off, so turning
                    ' reading help off silences all of them at once.
                    If aiutolettura = False Then Return Nothing
                    ' During the second exercise the clip follows tipo, and while tipo is still 0
                    ' (drag finished, VIA not yet pressed) nothing plays; before the drag exercise
                    ' is finished the composing instructions are read.
                    If giocoiniziato Then
                        Select Case tipo
                            Case 1
                                Return My.Resources.clicca_successivo
                            Case 2
                                Return My.Resources.clicca_precedente
                            Case Else
                                Return Nothing
                        End Select
                    Else
                        Return My.Resources.consegna_componi
                    End If
                End Function, False, True)

        AM.Register(BtnVia, Function()
                                If aiutolettura = False Then Return Nothing
                                ' Before the second exercise VIA reads its own instruction;
                                ' afterwards it acts as the help button, so the help clip plays.
                                If aiuto = False Then
                                    Return My.Resources.btn_via
                                Else
                                    Return My.Resources.aiuto
                                End If

                            End Function, False, True)
        ' Bottone torna aula
        AM.Register(BtnAulaPozioni,
                Function()
                    If aiutolettura = False Then Return Nothing
                    Return My.Resources.ritorna_aula
                End Function, False, True)

        AM.Register(LblIndicazione, Function()
                                        If aiutolettura = False Then Return Nothing
                                        Return My.Resources.secondo_esercizio
                                    End Function, False, True)

        AM.Register(LblProvaSuperata, Function()
                                          If aiutolettura = False Then Return Nothing
                                          ' Provasuperata increments provesuperate, so values 1 to
                                          ' 4 match its four reward messages; 0 or any value above
                                          ' 4 plays nothing.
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
    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' &H2000000 is WS_EX_COMPOSITED, which makes Windows paint the form and all its
            ' children bottom-to-top with double buffering; this reduces flicker while pieces are
            ' dragged and backgrounds change.
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property

    Private Sub PlaySoundFromResources(ByVal resStream As UnmanagedMemoryStream)
        Try
            Using player As New SoundPlayer(resStream)
                ' PlaySync blocks the UI thread until the sound ends, so the 1.5-second pauses in
                ' RispostaEsatta and RispostaSbagliata start only afterwards; any playback
                ' exception is swallowed and the game goes on silently.
                player.PlaySync() ' Riproduce il suono sincronamente (attende la fine)
            End Using
        Catch ex As Exception
        End Try
    End Sub


    Private Sub PlayVictorySound()
        PlaySoundFromResources(My.Resources.suono_ok)
    End Sub
    Private Sub PlayFailureSound()
        PlaySoundFromResources(My.Resources.suono_ko)

    End Sub

    Private Sub BtnVia_Click(sender As Object, e As EventArgs) Handles BtnVia.Click
        PicEsito.Visible = False
        ' The first press builds the drag exercise and disables both VIA and the classroom button;
        ' only lbl_MouseUp re-enables VIA, after the last piece is placed.
        If giocoiniziato = False Then
            Contenitore.BackgroundImage = My.Resources.sfondo_cielomagico
            Contenitore.Visible = True
            LblInfo.Text = "COMPONI LA LINEA DEI NUMERI TRASCINANDO I NUMERI AL POSTO GIUSTO."
            PanelButton.Visible = True
            BtnVia.BackgroundImage = My.Resources.sfondo_puls_via_disatt
            BtnVia.Cursor = Cursors.Default
            BtnVia.Enabled = False
            Bordo1.Visible = True
            Bordo2.Visible = True
            Me.BackgroundImage = My.Resources.web_link35
            Me.BackgroundImageLayout = ImageLayout.Tile
            BtnAulaPozioni.BackgroundImage = My.Resources.sfondo_puls_aula_disatt
            BtnAulaPozioni.Enabled = False
            ' CaricaLabel places slots and pieces from Contenitore's current Width and Height.
            CaricaLabel()
        Else
            ' The second press, taken only while aiuto is False, starts the question exercise;
            ' later presses skip both branches.
            If aiuto = False Then
                Contenitore.BackgroundImage = My.Resources.sfondolavagna3
                Contenitore.Visible = True
                LblIndicazione.Visible = False
                BtnVia.BackgroundImage = My.Resources.sfondo_puls_aiuto
                Dim g As Graphics = CreateGraphics()
                ' The scale converts design sizes to the screen DPI; at 144 DPI it is 1.5, so
                ' 126×148 becomes 189×222.
                Dim scale As Single = g.DpiX / 96.0F ' 96 è il DPI standard
                g.Dispose()
                TableLayoutPanel2.Visible = True
                LblNumero.Size = New Size(CInt(126.0F * scale), CInt(148.0F * scale))
                LblNumero1.Size = New Size(CInt(126.0F * scale), CInt(148.0F * scale))
                LblNumero.ForeColor = Color.Black
                LblNumero1.ForeColor = Color.Red
                LblNumero1.Text = "?"
                LblNumero.Visible = True
                LblNumero1.Visible = True
                ' The first question is always a successor question, and NuovoOggetto alternates
                ' from then on.
                tipo = 1
                ' Next(0, 9) excludes 9 and yields 0 to 8, so the successor is at most 9 and fits
                ' a digit button.
                numeroestratto = sorteggio.Next(0, 9)
                LblNumero.Text = numeroestratto.ToString
                LblInfo.Text = "CLICCA SUL SUCCESSIVO DEL NUMERO DATO O DIGITALO SULLA TASTIERA."
                aiuto = True

            End If
        End If
    End Sub

    Private Sub BtnVia_MouseUp(sender As Object, e As EventArgs) Handles BtnVia.MouseUp
        ' Pic_Aiuto is visible only while VIA is held down, and only once the second exercise has
        ' started.
        If aiuto = True Then Pic_Aiuto.Visible = False
    End Sub

    Private Sub BtnVia_MouseDown(sender As Object, e As EventArgs) Handles BtnVia.MouseDown
        If aiuto = True Then Pic_Aiuto.Visible = True
    End Sub


    ''' <summary>
    ''' Builds ten empty slots in a row along the top of Contenitore and ten draggable digit pieces
    ''' scattered below them. Each slot and piece carries its digit in Tag, which lbl_MouseUp
    ''' compares to judge a drop. Name is a shared category marker ("lblTarget" or "lblDrag"), not a
    ''' unique id, and every search over Contenitore.Controls relies on it.
    ''' </summary>
    Private Sub CaricaLabel()

        ' Creo 10 LabelTarget (parte superiore)
        Dim g As Graphics = CreateGraphics()
        Dim scale As Single = g.DpiX / 96.0F ' 96 è il DPI standard
        g.Dispose()
        ' At 96 DPI a piece is 59×65; at 120 DPI the scale of 1.25 makes it 74×81 after rounding.
        Dim labelSize As New Size(CInt(59.0F * scale), CInt(65.0F * scale))
        ' Gives 11 equal gaps around the ten slots, and the Double result is rounded into the
        ' Integer; for example, width 800 and label width 59 give (800 − 590) / 11 ≈ 19.09, so 19.
        ' The same margin is also the top offset of the slot row.
        Dim margin As Integer = (Contenitore.Width - (labelSize.Width * 10)) / 11
        Dim newLoc As Point
        Dim rnd As New Random()
        Dim posX As Integer = margin
        Dim fontLabel As New Font("Arial", 40, FontStyle.Bold)

        ' Funzione inline per evitare sovrapposizioni con i drag
        Dim isPositionFree As Func(Of Rectangle, Boolean) = Function(rct As Rectangle)
                                                                For Each ctrl As Control In Contenitore.Controls
                                                                    If TypeOf ctrl Is Label AndAlso ctrl.Name = "lblDrag" Then
                                                                        If ctrl.Bounds.IntersectsWith(rct) Then
                                                                            Return False
                                                                        End If
                                                                    End If
                                                                Next
                                                                Return True
                                                            End Function
        For i As Integer = 0 To 9
            Dim lblTarget As New Label
            With lblTarget
                .Size = labelSize
                .BackColor = Color.Gainsboro
                .TextAlign = ContentAlignment.MiddleCenter
                .Parent = Contenitore
                ' Slot i sits at x = margin + i × (margin + width), so the slots read 0 to 9 from
                ' left to right; each starts empty and gets its text only when the matching piece
                ' is dropped on it.
                .Location = New Point(posX, margin)
                .Tag = i
                .Name = "lblTarget"
                .Font = fontLabel
            End With
            posX += margin + labelSize.Width
        Next i

        ' Creo 10 LabelDrag (parte inferiore)
        For i As Integer = 0 To 9
            Dim lblDrag As New Label
            With lblDrag
                .Size = labelSize
                .BackColor = Color.PaleTurquoise
                .Parent = Contenitore
                Do
                    ' X keeps 3 px from both edges, and Y starts below the slot row (piece height
                    ' plus two margins) and ends 3 px above the bottom, so pieces never cover the
                    ' slots; the loop draws again until isPositionFree accepts the rectangle.
                    newLoc = New Point(rnd.Next(3, Contenitore.Width - labelSize.Width - 3), rnd.Next(labelSize.Height + margin * 2, Contenitore.Height - labelSize.Height - 3))
                Loop While Not isPositionFree.Invoke(New Rectangle(newLoc, labelSize))
                .Location = newLoc
                .Tag = i
                .TextAlign = ContentAlignment.MiddleCenter
                .Text = i.ToString
                .Font = fontLabel
                .Name = "lblDrag"
                .Cursor = Cursors.Hand
            End With
            ' Each piece gets its own handlers; lbl_MouseUp is an Async Function whose returned
            ' Task the event discards.
            AddHandler lblDrag.MouseDown, AddressOf lbl_MouseDown
            AddHandler lblDrag.MouseMove, AddressOf lbl_MouseMove
            AddHandler lblDrag.MouseUp, AddressOf lbl_MouseUp
        Next

    End Sub
    Private Sub lbl_MouseDown(sender As Object, e As MouseEventArgs)
        Dim lbl As Label = DirectCast(sender, Label)
        ' BringToFront draws the dragged piece above the others.
        drag = True
        offset = e.Location
        iniLoc = lbl.Location
        lbl.BringToFront()
    End Sub

    Private Sub lbl_MouseMove(sender As Object, e As MouseEventArgs)
        If drag Then
            Dim lbl As Label = DirectCast(sender, Label)
            ' The cursor position, converted to the parent's coordinates, minus the grab offset
            ' keeps the same point of the piece under the pointer.
            Dim pos As Point = lbl.Parent.PointToClient(Cursor.Position)
            lbl.Location = New Point(pos.X - offset.X, pos.Y - offset.Y)
            ' Clamps the piece inside Contenitore; for example, with parent width 800, a piece
            ' width of 59 and a computed Left of 760, 760 + 59 = 819 > 800, so Left becomes 741.
            If lbl.Left < 0 Then lbl.Left = 0
            If lbl.Top < 0 Then lbl.Top = 0
            If lbl.Left + lbl.Width > lbl.Parent.Width Then lbl.Left = lbl.Parent.Width - lbl.Width
            If lbl.Top + lbl.Height > lbl.Parent.Height Then lbl.Top = lbl.Parent.Height - lbl.Height
        End If
    End Sub

    ''' <summary>
    ''' Moves on to the next question. It clears disattiva so input counts again, hides the result
    ''' picture, flips tipo and puts the red "?" on the side to fill in. Both answer paths call it,
    ''' so the question type alternates whether the last answer was right or wrong.
    ''' </summary>
    Public Sub NuovoOggetto()
        disattiva = False
        PicEsito.Visible = False
        If tipo = 1 Then
            tipo = 2
        Else
            tipo = 1
        End If
        Select Case tipo
            Case 1
                LblInfo.Text = "CLICCA SUL SUCCESSIVO DEL NUMERO DATO O DIGITALO SULLA TASTIERA."
                ' 0 to 8, as in BtnVia_Click, so the successor stays a single digit.
                numeroestratto = sorteggio.Next(0, 9)
                LblNumero.ForeColor = Color.Black
                LblNumero1.ForeColor = Color.Red
                LblNumero.Text = numeroestratto.ToString
                LblNumero1.Text = "?"
                LblNumero1.Visible = True
                LblNumero.Visible = True
            Case 2
                LblInfo.Text = "CLICCA SUL PRECEDENTE DEL NUMERO DATO O DIGITALO SULLA TASTIERA."
                LblNumero1.ForeColor = Color.Black
                LblNumero.ForeColor = Color.Red
                ' Next(1, 10) yields 1 to 9, so the predecessor is at least 0; the given number
                ' moves to LblNumero1 and LblNumero becomes the red "?".
                numeroestratto = sorteggio.Next(1, 10)
                LblNumero1.Text = numeroestratto.ToString
                LblNumero.Text = "?"
                LblNumero.Visible = True
                LblNumero1.Visible = True
        End Select
    End Sub
    'Provasuperata'
    Private Sub Provasuperata()
        'display del video'
        PanelButton.Visible = False
        ' These counters choose the reward message here and the spoken clip registered for
        ' LblProvaSuperata.
        provasuperatalineanumeri = True
        provesuperate += 1
        LblInfo.Text = ""
        LblInfo.Enabled = False
        LblNumero.Visible = False
        LblNumero1.Visible = False
        ' A count above 4 matches no Case and leaves LblProvaSuperata's text as it was.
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
        ' Ottieni i dati del video'
        Dim videoData As Byte() = My.Resources.pozione_prova2
        'crea un file temporaneo'
        tempPath = Path.Combine(Path.GetTempPath(), "tempVideo.mp4")
        ' The video resource is written to a fixed temporary file name, overwritten on each win,
        ' because the player control is given a file path through URL.
        File.WriteAllBytes(tempPath, videoData)
        ' If setting up or starting the player throws, the Catch shows the same end screen that
        ' PlayStateChange shows when the video ends, so the classroom button still becomes usable.
        Try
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
            BtnAulaPozioni.Enabled = True
            BtnAulaPozioni.BackgroundImage = My.Resources.sfondo_puls_aula
            LblProvaSuperata.Left = CInt((ClientSize.Width - LblProvaSuperata.Width) / 2)
            LblProvaSuperata.Top = CInt((ClientSize.Height - LblProvaSuperata.Height) / 2)
            LblProvaSuperata.Visible = True
            LblProvaSuperata.BringToFront()
            BtnVia.Enabled = False
            BtnVia.Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub AxWindowsMediaPlayer1_PlayStateChange(sender As Object, e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles AxWindowsMediaPlayer1.PlayStateChange
        ' 8 is Windows Media Player's MediaEnded state; only the end of the video brings up the
        ' end screen.
        If e.newState = 8 Then
            ' Sleep blocks the UI thread for one second, holding the last frame before the player
            ' is hidden.
            Threading.Thread.Sleep(1000)
            AxWindowsMediaPlayer1.Visible = False
            ' close and an empty URL detach the player from the temporary video.
            AxWindowsMediaPlayer1.close()
            AxWindowsMediaPlayer1.URL = ""
            PanelButton.Visible = True
            Bordo1.Visible = True
            Bordo2.Visible = True
            Contenitore.Visible = True
            Contenitore.BackgroundImage = Nothing
            LblProvaSuperata.BringToFront()
            LblProvaSuperata.Visible = True
            BtnAulaPozioni.BackgroundImage = My.Resources.sfondo_puls_aula
            BtnAulaPozioni.Enabled = True
            ' The question numbers are hidden and VIA is disabled, leaving the classroom button as
            ' the only way on.
            TableLayoutPanel2.Visible = False
            BtnVia.Enabled = False
            BtnVia.Cursor = Cursors.Default
            AxWindowsMediaPlayer1.Ctlcontrols.stop()
        End If
    End Sub
    Private Sub AIUTOLETTURAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AIUTOLETTURAToolStripMenuItem.Click
        ' The providers in RegistraControlli read this flag on each request, so the change takes
        ' effect at once; hand cursors mark the labels that speak.
        If aiutolettura Then
            aiutolettura = False
            LblIndicazione.Cursor = Cursors.Default
            LblInfo.Cursor = Cursors.Default

            AIUTOLETTURAToolStripMenuItem.Text = "ATTIVA AIUTO LETTURA"
            LblProvaSuperata.Cursor = Cursors.Default

        Else
            aiutolettura = True
            'Riproduce il suono di attivazione
            Try
                ' Background mode returns at once, so the message box below appears while the
                ' sound is playing.
                My.Computer.Audio.Play(My.Resources.aiutolettura, AudioPlayMode.Background)
            Catch ex As Exception
                MessageBox.Show("Errore durante la riproduzione del suono: " & ex.Message)
            End Try

            MsgBox("HAI ATTIVATO L'AIUTO ALLA LETTURA. PASSA IL MOUSE SUL TESTO PER SENTIRE IL COMANDO VOCALE")
            'Cursore a manina
            LblIndicazione.Cursor = Cursors.Hand
            LblInfo.Cursor = Cursors.Hand

            LblProvaSuperata.Cursor = Cursors.Hand
            AIUTOLETTURAToolStripMenuItem.Text = "DISATTIVA AIUTO LETTURA"
        End If

    End Sub

    ' Eventi ToolStripMenuItems
    Private Sub EsciToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ESCIToolStripMenuItem.Click
        Dim result As DialogResult = MessageBox.Show("Sei sicuro di voler uscire?", "Conferma uscita", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' Application.Exit raises FormClosing with ApplicationExitCall, which Form_closing lets
        ' through, so the user is asked only once.
        If result = DialogResult.Yes Then Application.Exit()
    End Sub
    Private Sub Form_closing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Only a user close asks for confirmation; every other reason, including the
        ' Application.Exit calls made here and from the menu, closes without a second prompt.
        Select Case e.CloseReason
            ' L'utente ha cliccato sulla X o Alt+F4
            Case CloseReason.UserClosing
                Dim result As DialogResult = MessageBox.Show("Sei sicuro di voler uscire?", "Conferma uscita", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If result = DialogResult.No Then
                    e.Cancel = True ' Annulla la chiusura
                Else
                    ' Application.Exit ends the whole application, not just this form.
                    Application.Exit()
                End If
        End Select
    End Sub

    Private Sub DisattivaSuoniToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DISATTIVASUONIToolStripMenuItem.Click
        ' Flips suoni, which every sound call in this form checks before playing; the caption
        ' again names the next action.
        If suoni Then
            suoni = False
            DISATTIVASUONIToolStripMenuItem.Text = "ATTIVA SUONI"
        Else
            suoni = True
            DISATTIVASUONIToolStripMenuItem.Text = "DISATTIVA SUONI"
        End If

    End Sub

    Private Sub TORNAINAULAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TORNAINAULAToolStripMenuItem.Click
        ' Saves the layout for Form_VisibleChanged, stops any background sound, and hides this
        ' form instead of closing it, so fields such as giocoiniziato, punti and tipo keep their
        ' values if the form is shown again.
        LayoutManager.Salva(Me)
        My.Computer.Audio.Stop()
        FrmIntro.Show()
        Me.Hide()
    End Sub
    Private Sub BtnAulaPozioni_Click(sender As Object, e As EventArgs) Handles BtnAulaPozioni.Click
        ' Same steps as the Torna in aula menu item, so both ways back to the classroom behave
        ' identically.
        LayoutManager.Salva(Me)
        My.Computer.Audio.Stop()
        FrmIntro.Show()
        Me.Hide()
    End Sub

    Private Sub INFODIDATTICHEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles INFODIDATTICHEToolStripMenuItem.Click
        MessageBox.Show("CONTENUTI" & vbCrLf &
                    "- La linea dei numeri." & vbCrLf &
                    "Precedente e successivo " & vbCrLf &
                    "OBIETTIVI" & vbCrLf &
                    "- Costruire la linea dei numeri da 0 a 9." & vbCrLf &
                    "- Individuare il precedente e il successivo di un numero dato.",
                "Informazioni didattiche")
    End Sub

    'Caricamento della form
    Private Async Sub FrmLineaNumeri_load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.WindowState = FormWindowState.Maximized

        ' Centres the result picture in Contenitore once, using the sizes at load time.
        PicEsito.Left = (Contenitore.Width - PicEsito.Width) \ 2
        PicEsito.Top = (Contenitore.Height - PicEsito.Height) \ 2

        Contenitore.Visible = False
        LblIndicazione.Visible = False
        LblNumero.Visible = False
        LblNumero1.Visible = False
        PicEsito.Visible = False
        BtnAulaPozioni.Visible = True

        Pic_Aiuto.Visible = False
        Bordo1.Visible = False
        Bordo2.Visible = False
        TableLayoutPanel2.Visible = False

        CentraMediaPlayer()

        LblInfo.Text = "PER CONQUISTARE LA POZIONE FORTUNELLA DEVI ESEGUIRE DUE ESERCIZI. PREMI VIA E SEGUI I COMANDI."
        ' Providers are registered once; they read the flags at each request, so no
        ' re-registration is needed when the flags change.
        RegistraControlli()
        ' Everything above runs before the await, and the intro audio is then played in the
        ' background after a 200 ms pause.
        If primoingresso Then
            ' The form is set up before this await, so VIA works as soon as the form is shown.
            Await Task.Delay(200)
            My.Computer.Audio.Play(My.Resources.info_prova2, AudioPlayMode.Background)
            primoingresso = False
        End If

    End Sub
    ''' <summary>
    ''' Ends a drag. It finds the slot that contains the mouse pointer and accepts the piece if
    ''' their Tags match; otherwise it awaits Shake and Rimbalzo and puts the piece back. After
    ''' every drop it checks whether any piece is still visible, and when none is, it closes the
    ''' drag exercise and gets VIA ready for the second one.
    ''' </summary>
    Private Async Function lbl_MouseUp(sender As Object, e As MouseEventArgs) As Task
        drag = False
        Dim lblDrag As Label = DirectCast(sender, Label)
        ' Kept here, since pressing another label during the awaits below changes iniLoc.
        Dim partenza As Point = iniLoc
        ' The drop is judged by the pointer, not the piece's bounds, so a piece counts as dropped
        ' on a slot only if the pointer is over that slot.
        Dim pos As Point = Contenitore.PointToClient(Cursor.Position)

        ' Trova in quale target siamo
        Dim lblTarget As Label = Nothing
        For Each ctrl As Control In Contenitore.Controls
            If TypeOf ctrl Is Label AndAlso ctrl.Name = "lblTarget" Then
                Dim tmp As Label = CType(ctrl, Label)
                Dim rct As Rectangle = tmp.Bounds
                If rct.Contains(pos) Then
                    lblTarget = tmp
                    Exit For
                End If
            End If
        Next

        ' Nessuna sagoma: torna indietro
        If lblTarget Is Nothing Then
            ' No await has run yet, so iniLoc still belongs to this piece.
            lblDrag.Location = iniLoc
            Return
        End If

        ' Corrispondenza trovata
        If lblTarget.Tag = lblDrag.Tag Then
            Await Shake(lblDrag, True)       ' Trema perché giusto
            ' The slot takes over the piece's colours, font and digit, and the piece is hidden; a
            ' hidden piece counts as placed in the check below.
            lblTarget.BackColor = lblDrag.BackColor
            lblTarget.ForeColor = lblDrag.ForeColor
            lblTarget.Font = lblDrag.Font
            lblTarget.Text = lblDrag.Text
            lblDrag.Visible = False
        Else
            Await Shake(lblDrag, False)  ' Sbagliato => trema e poi torna indietro
            Await Rimbalzo(lblDrag, partenza)
            lblDrag.Location = partenza

        End If

        ' Verifica tutti i pezzi giocati
        For Each ctrl As Control In Contenitore.Controls
            If TypeOf ctrl Is Label AndAlso ctrl.Name = "lblDrag" AndAlso ctrl.Visible Then
                Return ' Se anche uno solo è visibile, esce
            End If
        Next

        ' Nessun lblDrag visibile => finito
        Contenitore.BackgroundImage = My.Resources.sfondo_cielomagico_fuochi
        Await Task.Delay(100)
        If suoni = True Then
            My.Computer.Audio.Play(My.Resources.fuochi, AudioPlayMode.Background)
        End If
        Await Task.Delay(100)

        ' This switches BtnVia_Click to its second branch and lets KeyDown react to digits.
        giocoiniziato = True
        BtnVia.BackgroundImage = My.Resources.sfondo_puls_via
        BtnVia.Enabled = True
        BtnVia.Cursor = Cursors.Hand
        ' Moves LblIndicazione to column 1, row 4 of PanelButton.
        PanelButton.SetCellPosition(LblIndicazione, New TableLayoutPanelCellPosition(1, 4))
        LblIndicazione.Text = "BENISSIMO! ORA PREMI VIA PER INIZIARE IL SECONDO ESERCIZIO!"
        LblIndicazione.Visible = True
        Await Task.Delay(200)
        ' Hides every slot and piece so the second exercise starts on an empty Contenitore.
        For Each ctrl As Control In Contenitore.Controls
            ctrl.Visible = False

        Next
    End Function

    Private Async Sub FrmLineaNumeri_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Accepts only top-row or numeric-keypad digits, only after the drag exercise and only
        ' while disattiva is clear.
        If giocoiniziato AndAlso Not disattiva AndAlso ((e.KeyCode >= Keys.D0 And e.KeyCode <= Keys.D9) OrElse (e.KeyCode >= Keys.NumPad0 And e.KeyCode <= Keys.NumPad9)) Then
            ' The digit is the last character of the key name; "D7" and "NumPad7" both give 7.
            Dim k As Integer = Convert.ToInt32(Char.GetNumericValue(e.KeyCode.ToString.Last))
            Select Case tipo
                Case 1
                    ' disattiva is set before any await, so another key pressed during the 600 ms
                    ' pause is ignored.
                    disattiva = True
                    If k = numeroestratto + 1 Then
                        ' The right digit replaces the "?" and stays visible for 600 ms before the
                        ' reward.
                        LblNumero1.Text = k.ToString
                        Await Task.Delay(600)
                        RispostaEsatta()
                    Else
                        ' A wrong digit costs no point and is followed by the next question.
                        RispostaSbagliata()
                    End If

                Case 2
                    disattiva = True
                    If k = numeroestratto - 1 Then
                        LblNumero.Text = k.ToString
                        Await Task.Delay(600)
                        RispostaEsatta()
                    Else
                        RispostaSbagliata()
                    End If
            End Select
        End If


    End Sub
    Private Async Sub Pulsanti_Click(sender As Object, e As EventArgs) Handles BtnNumero0.Click, BtnNumero1.Click, BtnNumero2.Click, BtnNumero3.Click, BtnNumero4.Click, BtnNumero5.Click, BtnNumero6.Click, BtnNumero7.Click, BtnNumero8.Click, BtnNumero9.Click
        ' The position in this array is the button's digit; for example, BtnNumero3 gives 3.
        Dim indice As Integer = Array.IndexOf(New Button() {BtnNumero0, BtnNumero1, BtnNumero2, BtnNumero3, BtnNumero4, BtnNumero5, BtnNumero6, BtnNumero7, BtnNumero8, BtnNumero9}, sender)
        ' Same guard as KeyDown except for giocoiniziato; a tipo of 0 still matches no Case.
        If disattiva Then Exit Sub
        Select Case tipo
            Case 1
                disattiva = True
                If indice = numeroestratto + 1 Then
                    LblNumero1.Text = indice.ToString
                    Await Task.Delay(600)
                    RispostaEsatta()
                Else
                    RispostaSbagliata()
                End If

            Case 2
                disattiva = True
                If indice = numeroestratto - 1 Then
                    LblNumero.Text = indice.ToString
                    Await Task.Delay(600)
                    RispostaEsatta()
                Else
                    RispostaSbagliata()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Called without await from the answer handlers, so those handlers return while this method
    ''' runs on.
    ''' </summary>
    Private Async Sub RispostaEsatta()
        punti += 1
        ' At the fifth point NuovoOggetto is never called, so disattiva stays set and all further
        ' answers are ignored; the applause plays, then 3.5 seconds pass before Provasuperata.
        If punti = 5 Then
            If suoni = True Then My.Computer.Audio.Play(My.Resources.applauso, AudioPlayMode.Background)
            Await Task.Delay(3500)
            Provasuperata()
        Else
            LblNumero.Visible = False
            LblNumero1.Visible = False
            PicEsito.Image = My.Resources.fantasminook
            PicEsito.Visible = True
            ' PlayVictorySound blocks until the sound ends, then another 1.5 seconds pass before
            ' the next question.
            If suoni = True Then PlayVictorySound()
            Await Task.Delay(1500)
            NuovoOggetto()
        End If

    End Sub

    ''' <summary>
    ''' Like the non-final path of RispostaEsatta but without a point; NuovoOggetto still flips
    ''' tipo, so the next question is of the other type.
    ''' </summary>
    Private Async Sub RispostaSbagliata()
        LblNumero.Visible = False
        LblNumero1.Visible = False
        PicEsito.Image = My.Resources.fantasminoko
        PicEsito.Visible = True
        If suoni = True Then PlayFailureSound()

        Await Task.Delay(1500)
        NuovoOggetto()
    End Sub

End Class
