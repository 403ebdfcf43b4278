' Runs a number-ordering exercise inside a Windows Forms window, where the child drags orange
' number tiles onto grey slots in ascending or descending order. BtnVia_Click picks the order and
' calls CaricaLabel, which builds the slots and tiles and wires the three mouse handlers to each
' tile; lbl_MouseUp checks each drop and, once every tile is placed, either prepares the second
' exercise or calls Provasuperata. The drag handlers share the drag, offset and iniLoc fields, and
' the flags aiuto, giocoiniziato and secondoesercizio track which stage the game is in.
' Provasuperata plays a reward video, and AxWindowsMediaPlayer1_PlayStateChange restores the
' screen when playback ends.
Imports System.IO

Public Class FrmRiordino
    ''' <summary>
    ''' Centres the video player in the client area using integer division; the Load and Resize
    ''' handlers call it so the player stays centred when the window size changes.
    ''' </summary>
    Private Sub CentraMediaPlayer()
        Me.AxWindowsMediaPlayer1.Left = (Me.ClientSize.Width - Me.AxWindowsMediaPlayer1.Width) \ 2
        Me.AxWindowsMediaPlayer1.Top = (Me.ClientSize.Height - Me.AxWindowsMediaPlayer1.Height) \ 2
    End Sub

    Private Sub FrmRiordino_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        CentraMediaPlayer()
    End Sub

    ''' <summary>
    ''' Runs each time the form is shown or hidden, so the window state, size and location read from
    ''' LayoutManager are applied again on every return from another form. Size and location are
    ''' applied only in the Normal state, because a maximized window ignores them.
    ''' </summary>
    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        ' 1. Applica lo stato salvato (finestra, massimizzata, ecc.)
        Me.WindowState = LayoutManager.LastState

        ' 2. Se la finestra è NORMALE → ripristina anche dimensione e posizione
        If LayoutManager.LastState = FormWindowState.Normal Then
            Me.Size = LayoutManager.LastSize

            If LayoutManager.HasLocation Then
                Me.StartPosition = FormStartPosition.Manual
                Me.Location = LayoutManager.LastLocation
            End If
        End If
        ' The menu captions are rebuilt from the shared suoni and aiutolettura flags, so a change
        ' made while this form was hidden shows up when it is displayed again.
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

    Private AM As New AudioManager(500, 1000)
    ''' <summary>
    ''' Each completed exercise adds 5, so reaching 10 means both exercises are done and the trial
    ''' is passed.
    ''' </summary>
    Private punti As Integer = 0
    ''' <summary>
    ''' Ordering mode: 1 is ascending and 2 is descending; BtnVia_Click sets it before every call to
    ''' CaricaLabel.
    ''' </summary>
    Private tipo As Integer
    Private sorteggio As New Random()
    ''' <summary>
    ''' giocoiniziato becomes True when the first exercise is finished, which sends the next VIA
    ''' click into the second-exercise branch; primoingresso limits the intro audio to the first
    ''' Load.
    ''' </summary>
    Private giocoiniziato As Boolean = False, primoingresso As Boolean = True
    ''' <summary>
    ''' True while an exercise is running; BtnVia then works as a help button, and a click does
    ''' nothing until lbl_MouseUp sets the flag back to False.
    ''' </summary>
    Private aiuto As Boolean = False
    Private dragOffset As Point  ' offset per spostare le label
    Private controllonumero(0 To 10) As Boolean
    Private arraylabeltarget() As Label
    Private arraylabeldrag() As Label
    Private secondoesercizio As Boolean
    Private margine As Integer
    Private margineprogress As Integer

    ''' <summary>
    ''' Passes each labelled control to AM.Register with a function that picks a resource at call
    ''' time, so the choice follows the current aiutolettura, aiuto, tipo, secondoesercizio and
    ''' provesuperate values instead of the values at registration.
    ''' </summary>
    Public Sub RegistraControlli()
        AM.Register(
            LblInfo,
            Function()
                If aiutolettura Then Return My.Resources.trascina_numeri Else Return Nothing
            End Function,
            False, True)
        ' Gives the VIA audio while the button starts an exercise and the help audio while aiuto
        ' is True.
        AM.Register(
            BtnVia,
            Function()
                If aiutolettura Then
                    If Not aiuto Then
                        Return My.Resources.btn_via
                    Else
                        Return My.Resources.aiuto
                    End If
                End If
                Return Nothing
            End Function,
            False, True)
        AM.Register(
            BtnAulaPozioni,
            Function()
                If aiutolettura Then Return My.Resources.ritorna_aula Else Return Nothing
            End Function,
            False, True)
        AM.Register(
            LblIndicazione,
            Function()
                ' A tipo outside 1 and 2 falls through the Select and returns Nothing, and so does
                ' a disabled reading aid.
                If aiutolettura Then
                    If Not secondoesercizio Then
                        Select Case tipo
                            Case 1
                                Return My.Resources.crescente
                            Case 2
                                Return My.Resources.decrescente
                        End Select
                    Else
                        Return My.Resources.secondo_esercizio
                    End If
                End If
                Return Nothing
            End Function,
            False, True)
        AM.Register(
            LblProvaSuperata,
            Function()
                If aiutolettura Then
                    ' Only the counts 1 to 4 have audio; any other value of provesuperate returns
                    ' Nothing.
                    Select Case provesuperate
                        Case 1
                            Return My.Resources.prova_superata1
                        Case 2
                            Return My.Resources.prova_superata2
                        Case 3
                            Return My.Resources.prova_superata3
                        Case 4
                            Return My.Resources.prova_superata4
                    End Select
                End If
                Return Nothing
            End Function,
            False, True)
    End Sub

    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' The composited extended style makes Windows paint the form and its children
            ' together, which cuts flicker while tiles are dragged over the background image.
            cp.ExStyle = cp.ExStyle Or &H2000000  ' WS_EX_COMPOSITED
            Return cp
        End Get
    End Property

    ''' <summary>
    ''' PlaySync blocks the calling thread until the sound ends. Any exception is caught and
    ''' discarded, so a stream that cannot be played produces no sound and no message.
    ''' </summary>
    Private Sub PlaySoundFromResources(ByVal resStream As UnmanagedMemoryStream)
        Try
            Using player As New System.Media.SoundPlayer(resStream)
                player.PlaySync()  ' Riproduce e attende la fine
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

    ''' <summary>
    ''' Resets secondoesercizio so the spoken instruction matches the new round. The whole body is
    ''' skipped while aiuto is True, which stops a second click from building a second set of tiles.
    ''' </summary>
    Private Sub BtnVia_Click(sender As Object, e As EventArgs) Handles BtnVia.Click
        secondoesercizio = False
        If Not aiuto Then
            Pic_Aiuto.Visible = False
            If Not giocoiniziato Then
                ' Random.Next excludes the upper bound, so tipo is either 1 or 2.
                tipo = sorteggio.Next(1, 3)
                ' First-round branch: the form switches from the intro screen to the game layout
                ' and the exit button stays disabled until the trial ends.
                Contenitore.BackgroundImage = My.Resources.sfondo_pratoarido
                Contenitore.Visible = True
                LblInfo.Text = "TRASCINA I NUMERI SULLE CASELLE GRIGIE, METTENDOLI NELL'ORDINE INDICATO."
                PanelButton.Visible = True
                BtnVia.BackgroundImage = My.Resources.sfondo_puls_aiuto
                aiuto = True
                Bordo1.Visible = True
                Bordo2.Visible = True
                Me.BackgroundImage = My.Resources.Texture_prova4
                Me.BackgroundImageLayout = ImageLayout.Tile
                BtnAulaPozioni.BackgroundImage = My.Resources.sfondo_puls_aula_disatt
                BtnAulaPozioni.Enabled = False
                LblIndicazione.Visible = True
                Select Case tipo
                    Case 1
                        LblIndicazione.Text = "ORDINE CRESCENTE"
                    Case 2
                        LblIndicazione.Text = "ORDINE DECRESCENTE"
                End Select
                ' The False argument has no effect here, because CaricaLabel recomputes
                ' progressivo from tipo.
                CaricaLabel(False)
            ElseIf giocoiniziato Then
                Contenitore.BackgroundImage = My.Resources.sfondo_pratoarido
                LblIndicazione.Font = New Font("Arial", 34, FontStyle.Bold)
                If tipo = 1 Then
                    tipo = 2
                Else
                    tipo = 1
                End If
                Select Case tipo
                    Case 1
                        LblIndicazione.Text = "ORDINE CRESCENTE"
                    Case 2
                        LblIndicazione.Text = "ORDINE DECRESCENTE"
                End Select
                BtnVia.BackgroundImage = My.Resources.sfondo_puls_aiuto
                aiuto = True
                LblIndicazione.Visible = True
                CaricaLabel(False)
            End If
        End If
    End Sub


    ''' <summary>
    ''' While an exercise runs, the help picture is shown only while the button is held down;
    ''' MouseDown shows it and MouseUp hides it again.
    ''' </summary>
    Private Sub BtnVia_MouseUp(sender As Object, e As EventArgs) Handles BtnVia.MouseUp
        If aiuto Then
            Pic_Aiuto.Visible = False
        End If
    End Sub

    Private Sub BtnVia_MouseDown(sender As Object, e As EventArgs) Handles BtnVia.MouseDown
        If aiuto Then
            Pic_Aiuto.BringToFront()
            Pic_Aiuto.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Builds nLabel grey target slots in one row at the top of Contenitore and the same number of
    ''' draggable orange tiles scattered below them. Each slot and its matching tile share a number
    ''' in Tag, and lbl_MouseUp matches on that value.
    ''' </summary>
    Private Sub CaricaLabel(progressivo As Boolean, Optional nLabel As Integer = 5)
        Dim pt As Point
        ' Scales the label size with the screen DPI. For example, 144 DPI gives 1.5, which makes
        ' the labels 120 x 142.
        Dim g As Graphics = Me.CreateGraphics()
        Dim scale As Single = g.DpiX / 96.0F
        g.Dispose()
        Dim labelSize As New Size(CInt(80 * scale), CInt(95 * scale))

        ' The local margine hides the field of the same name. It splits the spare width into
        ' nLabel + 1 equal gaps; for example, a 1000-pixel-wide container with five 80-pixel tiles
        ' gives (1000 - 400) / 6 = 100.
        Dim margine As Integer = CInt((Contenitore.Width - labelSize.Width * nLabel) / (nLabel + 1))
        Dim rnd As New Random()
        Dim startX As Integer = margine
        Dim fontLbl As New Font("Arial", 40, FontStyle.Bold)
        ' Reports whether a rectangle overlaps a tile that has already been placed; slots are not
        ' checked, and the tile being positioned is skipped because its Name is set only after its
        ' location.
        Dim Libero = Function(rct As Rectangle) As Boolean
                         For Each ctrl As Control In Contenitore.Controls
                             If TypeOf ctrl Is Label AndAlso ctrl.Name = "lblDrag" Then
                                 ' Usiamo i Bounds del controllo
                                 If ctrl.Bounds.IntersectsWith(rct) Then Return False
                             End If
                         Next
                         Return True
                     End Function

        'genero nLabel valori casuali da 0 a 9
        Dim randomNumbers As New List(Of Integer)()
        Dim randomNumber As Integer
        ' Draws until there are nLabel distinct values from 0 to 9, so nLabel must not exceed 10
        ' or the loop never ends.
        While randomNumbers.Count <> nLabel
            randomNumber = rnd.Next(0, 10)
            If randomNumbers.Contains(randomNumber) = False Then
                randomNumbers.Add(randomNumber)
            End If
        End While

        ' tipo overrides the progressivo argument whenever it is 1 or 2, so the caller's value
        ' matters only for other tipo values.
        Select Case tipo
            Case 1
                progressivo = True
            Case 2
                progressivo = False
        End Select
        ' Sorting and then optionally reversing sets the required slot order; for example, 7, 2,
        ' 9, 0, 4 becomes 0, 2, 4, 7, 9 in ascending mode and 9, 7, 4, 2, 0 in descending mode.
        randomNumbers.Sort()
        If progressivo = False Then
            randomNumbers.Reverse()
        End If

        'creo le label bersaglio e le label drag
        For i As Integer = 0 To nLabel - 1
            Dim lblTarget As New Label
            With lblTarget
                .Size = labelSize
                .BackColor = Color.Silver
                .TextAlign = ContentAlignment.MiddleCenter
                .Parent = Contenitore
                .Location = New Point(startX, margine)
                ' Slot i takes the i-th value of the ordered list, so reading the slots from left
                ' to right gives the required sequence; slots have no text, so the child sees only
                ' the grey boxes.
                .Tag = randomNumbers(i)
                .Name = "lblTarget"
                .Font = fontLbl
            End With
            ' With margine 100 and width 80, the slots start at x = 100, 280, 460, 640 and 820.
            startX += margine + labelSize.Width

            Dim lbl As New Label
            With lbl
                .Size = labelSize
                .BackColor = Color.DarkOrange
                .Parent = Contenitore
                ' Picks random points until one does not overlap an earlier tile. The smallest Y
                ' is the slot height plus two margins, which keeps tiles below the slot row; the
                ' container must be large enough to fit them all.
                Do
                    pt = New Point(rnd.Next(3, Contenitore.Width - labelSize.Width - 3), rnd.Next(labelSize.Height + margine * 2, Contenitore.Height - labelSize.Height - 3))
                Loop Until Libero(New Rectangle(pt, labelSize))
                .Location = pt
                .Tag = randomNumbers(i)
                .TextAlign = ContentAlignment.MiddleCenter
                .Text = .Tag.ToString()
                .Font = fontLbl
                .Name = "lblDrag"
                .Cursor = Cursors.Hand
            End With
            ' These handlers are removed again in lbl_MouseUp before the tiles are disposed.
            AddHandler lbl.MouseDown, AddressOf lbl_MouseDown
            AddHandler lbl.MouseMove, AddressOf lbl_MouseMove
            AddHandler lbl.MouseUp, AddressOf lbl_MouseUp
        Next
    End Sub

    ' ------------------------------------------------------------
    '  SUPPORTO DRAG AREA‑LIMITED
    ' 
    Dim drag As Boolean = False
    Dim offset As Point
    Dim iniLoc As Point

    ''' <summary>
    ''' Records where the tile was grabbed inside its own bounds and where it started, and brings it
    ''' in front so it is drawn above the other tiles and the slots.
    ''' </summary>
    Private Sub lbl_MouseDown(ByVal sender As Object, e As MouseEventArgs)
        With CType(sender, Label)
            drag = True
            offset = e.Location
            iniLoc = .Location
            .BringToFront()
        End With
    End Sub

    Private Sub lbl_MouseMove(ByVal sender As Object, e As MouseEventArgs)
        If drag Then
            With CType(sender, Label)
                ' The cursor is converted to Contenitore coordinates and the grab offset is
                ' subtracted, so the point grabbed stays under the pointer.
                Dim p As Point = .Parent.PointToClient(Cursor.Position)
                .Location = New Point(p.X - offset.X, p.Y - offset.Y)
                ' The tile is clamped inside its parent; for example, with a 1000-wide parent, an
                ' 80-wide tile and a computed Left of 970, Left becomes 920.
                If .Left < 0 Then .Left = 0
                If .Top < 0 Then .Top = 0
                If .Left + .Width > .Parent.Width Then .Left = .Parent.Width - .Width
                If .Top + .Height > .Parent.Height Then .Top = .Parent.Height - .Height
            End With
        End If
    End Sub

    ' ------------------------------------------------------------
    ' ------------------------------------------------------------
    '  LOGICA DI RILASCIO + INCASTRO
    '      • se bersaglio valido → il bersaglio prende l'aspetto della label,
    '        che viene nascosta
    '      • altrimenti ritorna al punto iniziale
    ' ------------------------------------------------------------
    Private Async Function lbl_MouseUp(ByVal sender As Object, e As MouseEventArgs) As Task
        ' ---------- Fine trascinamento ----------
        drag = False

        Dim lblDrag As Label = CType(sender, Label) ' trascinato
        ' Kept here, since pressing another label during the awaits below changes iniLoc.
        Dim partenza As Point = iniLoc
        Dim target As Label = Nothing

        ' ---------- Ricerca del bersaglio ----------
        Dim pos As Point = Contenitore.PointToClient(Cursor.Position)

        ' The slot is found from the cursor position at release, not from the tile's bounds, so a
        ' tile that only partly covers a slot is ignored unless the pointer is inside that slot.
        For Each ctrl As Control In Contenitore.Controls
            If TypeOf ctrl Is Label AndAlso ctrl.Name = "lblTarget" Then
                Dim t As Label = CType(ctrl, Label)
                Dim r As Rectangle = t.Bounds
                If r.Contains(pos) Then
                    target = t
                    Exit For
                End If
            End If
        Next

        ' ---------- Nessun bersaglio: ritorna allo start ----------
        If target Is Nothing Then
            ' A drop outside every slot returns the tile at once, with no shake or bounce.
            lblDrag.Location = iniLoc
            Return
        End If

        ' ---------- Bersaglio corretto ----------
        If target.Tag = lblDrag.Tag Then
            ' Effetto shake
            Await Shake(lblDrag, True)

            ' Copia lo stile
            target.BackColor = lblDrag.BackColor
            target.ForeColor = lblDrag.ForeColor
            target.Font = lblDrag.Font
            target.Text = lblDrag.Text
            ' Hiding the tile marks it as placed; the completion check below counts only visible
            ' tiles.
            lblDrag.Visible = False
        Else
            ' A wrong slot shakes the tile and bounces it back to partenza, and the final
            ' assignment makes sure it ends exactly there.
            Await Shake(lblDrag, False)
            Await Rimbalzo(lblDrag, partenza)
            lblDrag.Location = partenza
        End If

        ' Any visible tile left means the exercise is still in progress, so the function stops
        ' here; the code below runs only after the last correct drop.
        For Each ctrl As Control In Contenitore.Controls
            If TypeOf ctrl Is Label AndAlso ctrl.Name = "lblDrag" AndAlso ctrl.Visible Then
                Exit Function
            End If
        Next
        Contenitore.BackgroundImage = My.Resources.sfondo_pratoverde
        giocoiniziato = True
        If suoni Then My.Computer.Audio.Play(My.Resources.applauso, AudioPlayMode.Background)
        ' The one-second pause lets the green background and applause register before the tiles
        ' are removed.
        Await Task.Delay(1000)
        punti += 5
        '-------------------------------------------------------------------------------------------

        Dim i As Integer = Contenitore.Controls.Count - 1
        Dim ctl As Control
        ' The loop walks backwards because removing a control shifts the indices of the controls
        ' after it.
        While i >= 0
            ctl = Contenitore.Controls(i)
            If ctl.Name = "lblTarget" Then
                Contenitore.Controls.Remove(ctl)
                ctl.Dispose()
            ElseIf ctl.Name = "lblDrag" Then
                ' Handlers are detached before Dispose so the disposed tiles are not kept
                ' referenced from this form.
                RemoveHandler ctl.MouseDown, AddressOf lbl_MouseDown
                RemoveHandler ctl.MouseMove, AddressOf lbl_MouseMove
                RemoveHandler ctl.MouseUp, AddressOf lbl_MouseUp
                Contenitore.Controls.Remove(ctl)
                ctl.Dispose()
            End If
            i -= 1
        End While
        '----------------------------------------------------------------
        If punti = 10 Then
            ' With punti at 10, both exercises are done; the pause gives time to the end of the
            ' round before the reward sequence starts.
            Await Task.Delay(3500)
            Provasuperata()
        Else
            ' After the first exercise, aiuto is cleared so the next VIA click runs the
            ' giocoiniziato branch of BtnVia_Click.
            aiuto = False
            BtnVia.BackgroundImage = My.Resources.sfondo_puls_via
            BtnVia.Enabled = True
            BtnVia.Cursor = Cursors.Hand
            LblIndicazione.Font = New Font("Arial", 20, FontStyle.Bold)
            LblIndicazione.Text = "BENISSIMO! ORA PREMI VIA PER INIZIARE IL SECONDO ESERCIZIO!"
            secondoesercizio = True
            LblIndicazione.Visible = True
        End If
    End Function

    ''' <summary>
    ''' Marks the trial as passed in the shared flags and increments provesuperate, whose new value
    ''' from 1 to 4 chooses the congratulation text, then plays the reward video from a temporary
    ''' file.
    ''' </summary>
    Private Sub Provasuperata()
        PanelButton.Visible = False
        provasuperatariordino = True
        provesuperate += 1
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
                LblProvaSuperata.Text = "COMPLIMENTI! " & vbCrLf & "HAI CONQUISTATO " & vbCrLf & "L'ULTIMA POZIONE! " & vbCrLf & " TORNA IN AULA. " & vbCrLf & " TI ATTENDE UNA SORPRESA! "
        End Select

        ' --- Scrive il video in un file temporaneo e lo riproduce ----------
        Dim vidBytes As Byte() = My.Resources.pozione_prova4
        ' The video is written to a fixed name in the temp folder, so each run overwrites the
        ' previous copy.
        tempPath = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "tempVideo.mp4")
        System.IO.File.WriteAllBytes(tempPath, vidBytes)

        Try
            Me.AxWindowsMediaPlayer1.uiMode = "none"
            Me.AxWindowsMediaPlayer1.settings.volume = 80   ' riduci se il canale audio trema
            Me.AxWindowsMediaPlayer1.settings.mute = False
            Me.AxWindowsMediaPlayer1.URL = tempPath
            Me.AxWindowsMediaPlayer1.Ctlcontrols.play()
            Me.AxWindowsMediaPlayer1.stretchToFit = True
            Me.AxWindowsMediaPlayer1.Visible = True
        Catch ex As Exception
            ' If the player throws, the screen goes straight to the final layout that the
            ' end-of-playback handler would show, with the exit button enabled.
            AxWindowsMediaPlayer1.Visible = False
            LblIndicazione.Visible = False
            MessageBox.Show("IL VIDEO NON PUO' ESSERE RIPRODOTTO, MA PUOI COMUNQUE CONTINUARE IL GIOCO.")
            PanelButton.Visible = True
            Contenitore.Visible = False
            Bordo1.Visible = False
            Bordo2.Visible = False
            BtnAulaPozioni.Enabled = True
            BtnAulaPozioni.BackgroundImage = My.Resources.sfondo_puls_aula
            ' The label is centred in the client area; the / result is rounded back to Integer on
            ' assignment.
            LblProvaSuperata.Left = (Me.ClientSize.Width - LblProvaSuperata.Width) / 2
            LblProvaSuperata.Top = (Me.ClientSize.Height - LblProvaSuperata.Height) / 2
            LblProvaSuperata.Visible = True
            LblProvaSuperata.BringToFront()
            BtnVia.Enabled = False
            BtnVia.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the player reaches state 8 and restores the game screen with the congratulation
    ''' label centred on top. The VIA button is disabled, so the only way on is the button back to
    ''' the classroom.
    ''' </summary>
    Private Sub AxWindowsMediaPlayer1_PlayStateChange(ByVal sender As Object, ByVal e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles AxWindowsMediaPlayer1.PlayStateChange
        If e.newState = 8 Then
            ' Sleep blocks the UI thread for one second before the player is hidden.
            System.Threading.Thread.Sleep(1000)
            AxWindowsMediaPlayer1.Visible = False
            AxWindowsMediaPlayer1.close()
            AxWindowsMediaPlayer1.URL = ""
            PanelButton.Visible = True
            Bordo1.Visible = True
            Bordo2.Visible = True
            Contenitore.Visible = True
            Contenitore.BackgroundImage = Nothing
            LblProvaSuperata.Left = (Me.ClientSize.Width - LblProvaSuperata.Width) / 2
            LblProvaSuperata.Top = (Me.ClientSize.Height - LblProvaSuperata.Height) / 2
            LblProvaSuperata.Visible = True
            LblProvaSuperata.BringToFront()
            BtnAulaPozioni.BackgroundImage = My.Resources.sfondo_puls_aula
            BtnAulaPozioni.Enabled = True
            LblIndicazione.Visible = False
            BtnVia.Enabled = False
            BtnVia.Cursor = Cursors.Default

            AxWindowsMediaPlayer1.Ctlcontrols.stop()
        End If
    End Sub

    ''' <summary>
    ''' Toggles the shared reading-aid flag. The hand cursor marks the labels that have audio, and
    ''' the registered functions in RegistraControlli read the flag at call time.
    ''' </summary>
    Private Sub AIUTOLETTURAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AIUTOLETTURAToolStripMenuItem.Click
        If aiutolettura Then
            aiutolettura = False
            LblIndicazione.Cursor = Cursors.Default
            LblInfo.Cursor = Cursors.Default
            AIUTOLETTURAToolStripMenuItem.Text = "ATTIVA AIUTO LETTURA"
            LblProvaSuperata.Cursor = Cursors.Default
        Else
            aiutolettura = True
            Try
                My.Computer.Audio.Play(My.Resources.aiutolettura, AudioPlayMode.Background)
            Catch ex As Exception
                ' Gestisci eventuali errori
                MessageBox.Show("Errore durante la riproduzione del suono: " & ex.Message)
            End Try

            ' The explanation box appears even when the confirmation sound fails.
            MsgBox("HAI ATTIVATO L'AIUTO ALLA LETTURA. PASSA IL MOUSE SUL TESTO PER SENTIRE IL COMANDO VOCALE")
            LblIndicazione.Cursor = Cursors.Hand
            LblInfo.Cursor = Cursors.Hand
            LblProvaSuperata.Cursor = Cursors.Hand
            AIUTOLETTURAToolStripMenuItem.Text = "DISATTIVA AIUTO LETTURA"
        End If
    End Sub

    Private Sub EsciToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ESCIToolStripMenuItem.Click
        ' Application.Exit closes the open forms with CloseReason.ApplicationExitCall, so
        ' Form_closing does not ask a second time.
        Dim result As DialogResult = MessageBox.Show("Sei sicuro di voler uscire?", "Conferma uscita", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = DialogResult.Yes Then
            Application.Exit()
        End If
    End Sub

    Private Sub Form_closing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Only a close started by the user asks for confirmation; on Yes, Application.Exit also
        ' ends the forms that are only hidden.
        If e.CloseReason = CloseReason.UserClosing Then
            Dim result As DialogResult = MessageBox.Show("Sei sicuro di voler uscire?", "Conferma uscita", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.No Then
                e.Cancel = True
            Else
                Application.Exit()
            End If
        End If
    End Sub

    Private Sub DisattivaSuoniToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DISATTIVASUONIToolStripMenuItem.Click
        ' suoni is shared; the applause in lbl_MouseUp plays only while it is True.
        If suoni = True Then
            suoni = False
            DISATTIVASUONIToolStripMenuItem.Text = "ATTIVA SUONI"
        Else
            suoni = True
            DISATTIVASUONIToolStripMenuItem.Text = "DISATTIVA SUONI"
        End If
    End Sub

    Private Sub TORNAINAULAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TORNAINAULAToolStripMenuItem.Click
        ' Hands the current layout to LayoutManager before hiding, stops any background sound and
        ' shows FrmIntro; the form is only hidden, so its fields survive until it is shown again.
        LayoutManager.Salva(Me)
        My.Computer.Audio.Stop()
        FrmIntro.Show()
        Hide()
    End Sub

    Private Sub BtnAulaPozioni_Click(sender As Object, e As EventArgs) Handles BtnAulaPozioni.Click
        ' Does the same as the classroom menu item, from the button that is enabled only after the
        ' trial.
        LayoutManager.Salva(Me)
        My.Computer.Audio.Stop()
        FrmIntro.Show()
        Hide()
    End Sub

    Private Sub INFODIDATTICHEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles INFODIDATTICHEToolStripMenuItem.Click
        MessageBox.Show("CONTENUTI" & vbCrLf & "- Aspetto ordinale del numero." & vbCrLf & "- Ordine crescente e decrescente " & vbCrLf & "OBIETTIVI" & vbCrLf & "- Mettere una serie di numeri in ordine crescente." & vbCrLf & "- Mettere una serie di numeri in ordine decrescente.", "Informazioni didattiche")
    End Sub

    Private Async Sub FrmRiordino_load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The game and help elements start hidden, so only the intro text and the VIA button are
        ' visible until the first click.
        WindowState = FormWindowState.Maximized
        Contenitore.Visible = False
        LblIndicazione.Visible = False
        BtnAulaPozioni.Visible = True
        Pic_Aiuto.Visible = False
        Bordo1.Visible = False
        Bordo2.Visible = False
        CentraMediaPlayer()
        LblInfo.Text = "PER CONQUISTARE LA POZIONE MUTAFORMA DEVI ESEGUIRE DUE ESERCIZI. PREMI VIA E SEGUI I COMANDI."
        RegistraControlli()
        If primoingresso Then
            ' Piccolo ritardo per assicurarsi che tutto sia inizializzato
            Await Task.Delay(200)
            ' The intro audio plays in the background only on the first Load, after the 200 ms
            ' delay.
            My.Computer.Audio.Play(My.Resources.info_prova4, AudioPlayMode.Background)
            primoingresso = False
        End If
    End Sub
End Class
