' Runs a three-stage number-comparison game for the digits 0 to 9, where the score in punti picks
' the stage of each round: finding the greater or smaller of three distinct digits, choosing the
' sign between two digits, then choosing a digit that completes a comparison. BtnVia_Click lays
' out the play area and calls NuovoOggetto, which draws a round. The label and button click
' handlers judge the answer and call RispostaEsatta or RispostaSbagliata, which show feedback,
' wait, and call NuovoOggetto again. The fields tipo, sottotipo, punti and the drawn digits carry
' each round between these calls, so NuovoOggetto must run before any answer is judged. At ten
' points Provasuperata plays a reward video whose end event restores the screen, and the return
' buttons hide this form rather than close it, so its state is kept between visits.
Imports System.IO
Imports System.Media
Imports System.Threading
Imports AxWMPLib
Public Class FrmConfronto
    Dim AM As New AudioManager(500, 1000)
    ''' <summary>
    ''' Score for this visit: each right answer adds one, and a wrong answer leaves it unchanged.
    ''' NuovoOggetto reads it to choose the stage: 0 to 2 gives tipo 1, 3 to 6 gives tipo 2, and 7
    ''' to 9 gives tipo 3. Reaching 10 ends the game in RispostaEsatta.
    ''' </summary>
    Dim punti As Integer = 0
    ''' <summary>
    ''' Current stage, 1 to 3, set by NuovoOggetto. Every click handler checks it first, so only the
    ''' controls of the current stage answer. In stage 1 the answer routines set it to 0, so the
    ''' labels ignore clicks until the next round is drawn.
    ''' </summary>
    Dim tipo As Integer
    Dim sorteggio As New Random
    Dim primoingresso As Boolean = True
    ''' <summary>
    ''' In stage 1 this says which digit is asked for: 1 for the greater, 2 for the smaller, flipped
    ''' after each answer. In stages 2 and 3 it is redrawn from 1 to 5 each round: 1 or 2 means
    ''' greater than, 3 or 4 less than, and 5 equal.
    ''' </summary>
    Dim sottotipo As Integer
    ''' <summary>
    ''' False until stage 2 starts. From then on, BtnVia no longer starts rounds and instead shows
    ''' Pic_Aiuto while it is held down.
    ''' </summary>
    Dim aiuto As Boolean = False
    Dim dragOffset As Point
    ''' <summary>
    ''' Digits drawn by NuovoOggetto and read by the click handlers. Stage 3 draws only primonumero,
    ''' since the player supplies the third digit.
    ''' </summary>
    Dim primonumero As Integer
    Dim secondonumero As Integer
    Dim terzonumero As Integer
    ''' <summary>
    ''' Largest and smallest of the three stage-1 digits, computed once per round so the label
    ''' handlers only need to compare text.
    ''' </summary>
    Dim numeromaggiore As Integer
    Dim numerominore As Integer
    Dim controllonumero As Integer


    ''' <summary>
    ''' Centres the video player in the client area using integer division. It is called on load and
    ''' on every resize, so the player stays centred at any window size.
    ''' </summary>
    Private Sub CentraMediaPlayer()
        AxWindowsMediaPlayer1.Left = (Me.ClientSize.Width - AxWindowsMediaPlayer1.Width) \ 2
        AxWindowsMediaPlayer1.Top = (Me.ClientSize.Height - AxWindowsMediaPlayer1.Height) \ 2
    End Sub
    Private Sub Frmconfronto_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        CentraMediaPlayer()
    End Sub
    Private offset As Point
    Private iniLoc As Point
    ''' <summary>
    ''' Runs on every show and hide, reapplying the window state, size and location last saved
    ''' through LayoutManager. The menu texts are then matched to the suoni and aiutolettura flags,
    ''' which are not fields of this form and so may have changed while it was hidden.
    ''' </summary>
    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        Me.WindowState = LayoutManager.LastState
        ' Size and location are applied only to a normal window; a maximised or minimised state
        ' ignores them.
        If LayoutManager.LastState = FormWindowState.Normal Then
            Me.Size = LayoutManager.LastSize
            If LayoutManager.HasLocation Then
                Me.StartPosition = FormStartPosition.Manual
                Me.Location = LayoutManager.LastLocation
            End If
        End If
        If suoni = True Then
            DISATTIVASUONIToolStripMenuItem.Text = "DISATTIVA SUONI"
        Else
            DISATTIVASUONIToolStripMenuItem.Text = "ATTIVA SUONI"
        End If
        If aiutolettura = True Then
            AIUTOLETTURAToolStripMenuItem.Text = "DISATTIVA AIUTO LETTURA"
        Else
            AIUTOLETTURAToolStripMenuItem.Text = "ATTIVA AIUTO LETTURA"
        End If
    End Sub
    ''' <summary>
    ''' Hands each spoken-help control a function instead of a fixed sound, so the lambdas read
    ''' tipo, sottotipo, aiuto and provesuperate when they are invoked, not when registered. This
    ''' way the instruction follows the current round, BtnVia switches to the help sound once aiuto
    ''' is set, and the success label follows the trial count. Every function returns Nothing while
    ''' aiutolettura is off, and also for unlisted values such as tipo 0 between stage-1 rounds.
    ''' </summary>
    Public Sub RegistraControlli()
        AM.Register(LblInfo, Function() If(aiutolettura = False, Nothing,
                       If(tipo = 1, If(sottotipo = 1, My.Resources.clicca_maggiore,
                           My.Resources.clicca_minore),
                       If(tipo = 2, My.Resources.clicca_segno, If(tipo = 3, My.Resources.clicca_numero, Nothing)))
                       ), False, True)
        AM.Register(BtnVia, Function() If(aiutolettura = False, Nothing,
                       If(aiuto = False, My.Resources.btn_via, My.Resources.aiuto)),
                       False, True)
        AM.Register(BtnAulaPozioni, Function() If(aiutolettura = False, Nothing, My.Resources.ritorna_aula
                       ), False, True)
        AM.Register(LblProvaSuperata, Function() If(aiutolettura = False, Nothing,
                       If(provesuperate = 1, My.Resources.prova_superata1,
                           If(provesuperate = 2, My.Resources.prova_superata2,
                           If(provesuperate = 3, My.Resources.prova_superata3,
                           If(provesuperate = 4, My.Resources.prova_superata4,
                           Nothing))))), False, True)

    End Sub
    ''' <summary>
    ''' Adds one extended window style bit to the base creation parameters with Or, so every style
    ''' already set by the base class is kept.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property

    ''' <summary>
    ''' Design size of Contenitore that every hard-coded position and size in this form is measured
    ''' against. Dividing the current size by it gives the scale factors, so a container of 1560 by
    ''' 1054 doubles every coordinate.
    ''' </summary>
    Private initSize_contenitore As New Size(780, 527)


    ''' <summary>
    ''' Plays a resource sound to the end before returning, holding the UI thread meanwhile. This is
    ''' why the 1.5 second pause in RispostaEsatta and RispostaSbagliata only starts after the sound
    ''' has finished. Any exception from the player is caught and dropped, so a sound that cannot
    ''' play is skipped without a message.
    ''' </summary>
    Private Sub PlaySoundFromResources(resStream As UnmanagedMemoryStream)
        Try
            Using player As New SoundPlayer(resStream)
                player.PlaySync()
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
    ''' Starts play from the intro screen. It acts only while aiuto is False, because from stage 2
    ''' on the same button becomes the help button handled by the MouseDown and MouseUp events.
    ''' </summary>
    Private Sub BtnVia_Click(sender As Object, e As EventArgs) Handles BtnVia.Click
        ' Scale factors from the design size. For example, a container 1170 wide gives a factor of
        ' 1.5, which places LblSecondoNumero at x 447 instead of 298.
        Dim ScalaLarghezza_contenitore As Double = Contenitore.Width / initSize_contenitore.Width
        Dim ScalaAltezza_contenitore As Double = Contenitore.Height / initSize_contenitore.Height

        If aiuto = False Then
            LblPrimoNumero.Size = New Size(190 * ScalaLarghezza_contenitore, 100 * ScalaAltezza_contenitore)
            LblSecondoNumero.Size = New Size(190 * ScalaLarghezza_contenitore, 100 * ScalaAltezza_contenitore)
            LblTerzoNumero.Size = New Size(190 * ScalaLarghezza_contenitore, 100 * ScalaAltezza_contenitore)

            PicEsito.Visible = False
            Contenitore.BackgroundImage = My.Resources.sfondofolletti
            Contenitore.Visible = True

            LblPrimoNumero.Location = New Point(62 * ScalaLarghezza_contenitore, 259 * ScalaAltezza_contenitore)
            LblSecondoNumero.Location = New Point(298 * ScalaLarghezza_contenitore, 259 * ScalaAltezza_contenitore)
            LblTerzoNumero.Location = New Point(533 * ScalaLarghezza_contenitore, 259 * ScalaAltezza_contenitore)

            LblPrimoNumero.Font = New Font("Arial", 48, FontStyle.Bold)
            LblSecondoNumero.Font = New Font("Arial", 48, FontStyle.Bold)
            LblTerzoNumero.Font = New Font("Arial", 48, FontStyle.Bold)


            PanelButton.Visible = True
            ' The button is disabled here and re-enabled by NuovoOggetto when stage 2 begins, so
            ' it cannot be pressed again during stage 1.
            BtnVia.BackgroundImage = My.Resources.sfondo_puls_via_disatt
            BtnVia.Cursor = Cursors.Default
            BtnVia.Enabled = False

            Bordo1.Visible = True
            Bordo2.Visible = True
            Me.BackgroundImage = My.Resources.texture_prova3
            Me.BackgroundImageLayout = ImageLayout.Tile

            ' The return button stays disabled until the game is won; the video end event, or the
            ' catch in Provasuperata, enables it again.
            BtnAulaPozioni.BackgroundImage = My.Resources.sfondo_puls_aula_disatt
            BtnAulaPozioni.Enabled = False

            ' Stage 1 always opens by asking for the greater digit.
            sottotipo = 1

            NuovoOggetto()
        End If


    End Sub

    ''' <summary>
    ''' Releasing the help button hides Pic_Aiuto and shows the digits again. Together with
    ''' MouseDown, this keeps the help image visible only while the button is held.
    ''' </summary>
    Private Sub BtnVia_MouseUp(sender As Object, e As EventArgs) Handles BtnVia.MouseUp
        If aiuto = True Then
            Pic_Aiuto.Visible = False

            LblPrimoNumero.Visible = True
            LblSecondoNumero.Visible = True
            LblTerzoNumero.Visible = True
        End If

    End Sub

    Private Sub BtnVia_MouseDown(sender As Object, e As EventArgs) Handles BtnVia.MouseDown
        If aiuto = True Then
            Pic_Aiuto.Visible = True

            LblPrimoNumero.Visible = False
            LblSecondoNumero.Visible = False
            LblTerzoNumero.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' Draws and shows one round, first picking the stage from punti. The stage-2 layout is
    ''' reapplied on every stage-2 round, not just once, so positions follow the current container
    ''' size. It needs BtnVia_Click to have run first, because that shows Contenitore and sets
    ''' sottotipo for stage 1.
    ''' </summary>
    Sub NuovoOggetto()

        Dim ScalaLarghezza_contenitore As Double = Contenitore.Width / initSize_contenitore.Width
        Dim ScalaAltezza_contenitore As Double = Contenitore.Height / initSize_contenitore.Height

        PicEsito.Visible = False
        ' Stage boundaries: for example, punti 3 gives tipo 2, and punti 7 falls to the Else and
        ' gives tipo 3.
        If punti < 3 Then
            tipo = 1
        ElseIf punti >= 3 And punti < 7 Then
            tipo = 2
            Contenitore.BackgroundImage = My.Resources.sfondo_maghetti

            LblPrimoNumero.Location = New Point(115 * ScalaLarghezza_contenitore, 110 * ScalaAltezza_contenitore)
            LblSecondoNumero.Location = New Point(310 * ScalaLarghezza_contenitore, 145 * ScalaAltezza_contenitore)
            LblTerzoNumero.Location = New Point(527 * ScalaLarghezza_contenitore, 110 * ScalaAltezza_contenitore)

            LblPrimoNumero.Size = New Size(140 * ScalaLarghezza_contenitore, 100 * ScalaAltezza_contenitore)
            LblSecondoNumero.Size = New Size(160 * ScalaLarghezza_contenitore, 120 * ScalaAltezza_contenitore)
            LblTerzoNumero.Size = New Size(140 * ScalaLarghezza_contenitore, 100 * ScalaAltezza_contenitore)

            LblPrimoNumero.Font = New Font("Arial", 55, FontStyle.Bold)
            LblSecondoNumero.Font = New Font("Arial", 65, FontStyle.Bold)
            LblTerzoNumero.Font = New Font("Arial", 55, FontStyle.Bold)

            LblPrimoNumero.Cursor = Cursors.Default
            LblSecondoNumero.Cursor = Cursors.Default
            LblTerzoNumero.Cursor = Cursors.Default
            BtnVia.BackgroundImage = My.Resources.sfondo_puls_aiuto
            ' From here on, BtnVia is enabled with a hand cursor and acts as a hold-to-see help
            ' button.
            aiuto = True
            BtnVia.Enabled = True
            BtnVia.Cursor = Cursors.Hand


        Else
            LblPrimoNumero.Cursor = Cursors.Default
            LblSecondoNumero.Cursor = Cursors.Default
            LblTerzoNumero.Cursor = Cursors.Default
            tipo = 3

        End If


        Select Case tipo

            Case 1
                ' Draws three distinct digits from 0 to 9, since Next excludes its upper bound.
                ' The loops retry until no value repeats, so there is exactly one greatest and one
                ' smallest digit, and the strict comparisons below always pick a single label.
                primonumero = sorteggio.Next(0, 10)
                Do
                    secondonumero = sorteggio.Next(0, 10)
                Loop While primonumero = secondonumero
                Do
                    terzonumero = sorteggio.Next(0, 10)
                Loop Until terzonumero <> secondonumero And terzonumero <> primonumero
                ' When neither of the first two digits is strictly smaller than both others, the
                ' third must be the minimum. For example, 4, 7, 2 gives numerominore 2 through the
                ' Else and numeromaggiore 7 through the ElseIf.
                If primonumero < secondonumero And primonumero < terzonumero Then
                    numerominore = primonumero
                ElseIf secondonumero < primonumero And secondonumero < terzonumero Then
                    numerominore = secondonumero
                Else
                    numerominore = terzonumero
                End If
                If primonumero > secondonumero And primonumero > terzonumero Then
                    numeromaggiore = primonumero
                ElseIf secondonumero > primonumero And secondonumero > terzonumero Then
                    numeromaggiore = secondonumero
                Else
                    numeromaggiore = terzonumero
                End If
                LblPrimoNumero.Text = primonumero.ToString
                LblSecondoNumero.Text = secondonumero.ToString
                LblTerzoNumero.Text = terzonumero.ToString
                LblPrimoNumero.Visible = True
                LblSecondoNumero.Visible = True
                LblTerzoNumero.Visible = True
                LblPrimoNumero.Enabled = True
                LblSecondoNumero.Enabled = True
                LblTerzoNumero.Enabled = True

                ' The spoken instruction is played here directly, in addition to the hover sound
                ' registered in RegistraControlli.
                Select Case sottotipo
                    Case 1
                        LblInfo.Text = "CLICCA SUL NUMERO MAGGIORE"
                        If aiutolettura = True Then
                            My.Computer.Audio.Play(My.Resources.clicca_maggiore, AudioPlayMode.Background)
                        End If
                    Case 2
                        LblInfo.Text = "CLICCA SUL NUMERO MINORE"
                        If aiutolettura = True Then
                            My.Computer.Audio.Play(My.Resources.clicca_minore, AudioPlayMode.Background)
                        End If
                End Select


            Case 2
                ' Turns the digit keypad into three sign buttons: seven keys are hidden,
                ' BtnNumero4 spans two columns, and keys 2, 7 and 4 are relabelled >, < and =.
                ' Their own click handlers judge the answer, while Pulsanti_Click ignores them in
                ' this stage.
                TableLayoutPanel2.Visible = True
                BtnNumero0.Visible = False
                BtnNumero1.Visible = False
                BtnNumero3.Visible = False
                BtnNumero5.Visible = False
                BtnNumero6.Visible = False
                BtnNumero8.Visible = False
                BtnNumero9.Visible = False
                TableLayoutPanel2.SetColumnSpan(BtnNumero4, 2)

                BtnNumero2.Text = ">"
                BtnNumero7.Text = "<"
                BtnNumero4.Text = "="

                BtnNumero2.Enabled = True
                BtnNumero7.Enabled = True
                BtnNumero4.Enabled = True

                LblSecondoNumero.ForeColor = Color.Red
                LblSecondoNumero.Text = "?"
                LblSecondoNumero.Visible = True
                ' Next(1, 6) yields 1 to 5, so greater and less each come up two times in five,
                ' and equal one time in five.
                sottotipo = sorteggio.Next(1, 6)
                LblInfo.Text = "CONFRONTA I NUMERI E CLICCA SUL SEGNO GIUSTO."
                If sottotipo = 1 Or sottotipo = 2 Then
                    ' For greater-than, primonumero is 2 to 9 and terzonumero 0 to 8, redrawn
                    ' until it is smaller. Because primonumero is at least 2, a smaller value
                    ' always exists and the loop ends; for example, 2 allows only 0 or 1.
                    primonumero = sorteggio.Next(2, 10)
                    Do
                        terzonumero = sorteggio.Next(0, 9)
                    Loop While primonumero <= terzonumero
                ElseIf sottotipo = 3 Or sottotipo = 4 Then
                    ' For less-than the ranges are mirrored: primonumero is 0 to 8 and terzonumero
                    ' 2 to 9, redrawn until it is larger, so a primonumero of 8 forces a
                    ' terzonumero of 9.
                    primonumero = sorteggio.Next(0, 9)
                    Do
                        terzonumero = sorteggio.Next(2, 10)
                    Loop While primonumero >= terzonumero
                Else
                    ' Equal case: both digits take the same value from 0 to 8.
                    primonumero = sorteggio.Next(0, 9)
                    terzonumero = primonumero
                End If
                LblPrimoNumero.Text = primonumero.ToString
                LblTerzoNumero.Text = terzonumero.ToString


            ' Restores the full ten-key keypad changed by stage 2 and resets the middle label's
            ' red colour, since stage 3 shows the sign there and puts the question mark on the
            ' third label instead.
            Case 3
                LblSecondoNumero.ForeColor = Color.Black
                TableLayoutPanel2.SetColumnSpan(BtnNumero4, 1)
                BtnNumero0.Visible = True
                BtnNumero1.Visible = True
                BtnNumero3.Visible = True
                BtnNumero5.Visible = True
                BtnNumero6.Visible = True
                BtnNumero8.Visible = True
                BtnNumero9.Visible = True

                BtnNumero2.Text = "2"
                BtnNumero4.Text = "4"
                BtnNumero7.Text = "7"

                BtnNumero2.Visible = True
                BtnNumero4.Visible = True
                BtnNumero7.Visible = True

                BtnNumero2.Enabled = True
                BtnNumero4.Enabled = True
                BtnNumero7.Enabled = True

                LblInfo.Text = "COMPLETA IL CONFRONTO, CLICCANDO SU UN NUMERO ADATTO."

                ' Uses the same 1 to 5 draw as stage 2, but only primonumero is drawn and the sign
                ' is shown. The ranges guarantee that an answer exists: with > primonumero is at
                ' least 2, so 0 and 1 are always right, and with < it is at most 8, so 9 is always
                ' right.
                sottotipo = sorteggio.Next(1, 6)
                If sottotipo = 1 Or sottotipo = 2 Then
                    primonumero = sorteggio.Next(2, 10)
                    LblSecondoNumero.Text = ">"
                ElseIf sottotipo = 3 Or sottotipo = 4 Then
                    primonumero = sorteggio.Next(0, 9)
                    LblSecondoNumero.Text = "<"
                Else
                    primonumero = sorteggio.Next(0, 9)
                    LblSecondoNumero.Text = "="
                End If
                LblSecondoNumero.Visible = True
                LblPrimoNumero.Text = primonumero.ToString
                LblTerzoNumero.ForeColor = Color.Red
                LblTerzoNumero.Text = "?"

        End Select

    End Sub
    ''' <summary>
    ''' Stage-1 answers compare the label's text with the stored extreme, and the same check is
    ''' repeated for the other two labels. Once tipo is 0 after an answer, further clicks fall
    ''' through and do nothing.
    ''' </summary>
    Private Sub LblPrimoNumero_Click(sender As Object, e As EventArgs) Handles LblPrimoNumero.Click
        If tipo = 1 Then
            Select Case sottotipo
                Case 1
                    If LblPrimoNumero.Text = numeromaggiore.ToString Then
                        RispostaEsatta()
                    Else
                        RispostaSbagliata()
                    End If
                Case 2
                    If LblPrimoNumero.Text = numerominore.ToString Then
                        RispostaEsatta()
                    Else
                        RispostaSbagliata()
                    End If
            End Select

        End If

    End Sub

    Private Sub LblSecondoNumero_Click(sender As Object, e As EventArgs) Handles LblSecondoNumero.Click
        If tipo = 1 Then
            Select Case sottotipo
                Case 1
                    If LblSecondoNumero.Text = numeromaggiore.ToString Then
                        RispostaEsatta()
                    Else
                        RispostaSbagliata()
                    End If
                Case 2
                    If LblSecondoNumero.Text = numerominore.ToString Then
                        RispostaEsatta()
                    Else
                        RispostaSbagliata()
                    End If
            End Select

        End If

    End Sub

    Private Sub LblTerzoNumero_Click(sender As Object, e As EventArgs) Handles LblTerzoNumero.Click
        If tipo = 1 Then
            Select Case sottotipo
                Case 1
                    If LblTerzoNumero.Text = numeromaggiore.ToString Then
                        RispostaEsatta()
                    Else
                        RispostaSbagliata()
                    End If
                Case 2
                    If LblTerzoNumero.Text = numerominore.ToString Then
                        RispostaEsatta()
                    Else
                        RispostaSbagliata()
                    End If
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Stage-2 answers compare primonumero and terzonumero directly instead of reading the button
    ''' text. BtnNumero2 also raises Pulsanti_Click, which does nothing unless tipo is 3, while this
    ''' handler does nothing unless tipo is 2, so each click is judged once.
    ''' </summary>
    Private Sub BtnNumero2_Click(sender As Object, e As EventArgs) Handles BtnNumero2.Click
        If tipo = 2 Then
            If primonumero > terzonumero Then
                RispostaEsatta()
            Else
                RispostaSbagliata()
            End If

        End If

    End Sub

    ''' <summary>
    ''' The = sign is right only for the equal draw, sottotipo 5, because the other draws loop until
    ''' the two digits differ.
    ''' </summary>
    Private Sub BtnNumero4_Click(sender As Object, e As EventArgs) Handles BtnNumero4.Click
        If tipo = 2 Then
            If primonumero = terzonumero Then
                RispostaEsatta()
            Else
                RispostaSbagliata()
            End If

        End If

    End Sub

    Private Sub BtnNumero7_Click(sender As Object, e As EventArgs) Handles BtnNumero7.Click
        If tipo = 2 Then
            If primonumero < terzonumero Then
                RispostaEsatta()
            Else
                RispostaSbagliata()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Judges stage-3 answers for all ten keys. Each key's index in the array equals its digit,
    ''' because the array lists BtnNumero0 to BtnNumero9 in order, so pressing BtnNumero6 gives 6.
    ''' </summary>
    Private Sub Pulsanti_Click(sender As Object, e As EventArgs) Handles BtnNumero9.Click, BtnNumero8.Click, BtnNumero7.Click, BtnNumero6.Click, BtnNumero5.Click, BtnNumero4.Click, BtnNumero3.Click, BtnNumero2.Click, BtnNumero1.Click, BtnNumero0.Click

        Dim pulsanti() As Button = {BtnNumero0, BtnNumero1, BtnNumero2, BtnNumero3, BtnNumero4, BtnNumero5, BtnNumero6, BtnNumero7, BtnNumero8, BtnNumero9}
        Dim controllonumero As Integer = Array.IndexOf(pulsanti, sender)

        If tipo = 3 Then
            ' The chosen digit must satisfy the shown sign against primonumero. For example, with
            ' primonumero 5 and >, keys 0 to 4 are right and 5 to 9 are wrong. Only a right digit
            ' is written into the third label.
            If sottotipo = 1 Or sottotipo = 2 Then
                If primonumero > controllonumero Then
                    LblTerzoNumero.Text = controllonumero.ToString
                    RispostaEsatta()
                Else
                    RispostaSbagliata()
                End If

            ElseIf sottotipo = 3 Or sottotipo = 4 Then
                If primonumero < controllonumero Then
                    LblTerzoNumero.Text = controllonumero.ToString
                    RispostaEsatta()
                Else
                    RispostaSbagliata()
                End If

            Else
                If primonumero = controllonumero Then
                    LblTerzoNumero.Text = controllonumero.ToString
                    RispostaEsatta()
                Else
                    RispostaSbagliata()
                End If
            End If
            ' Hiding every key after one answer prevents a second click while the feedback delay
            ' runs; NuovoOggetto shows them again for the next stage-3 round.
            For i = 0 To 9
                pulsanti(i).Visible = False
            Next
        End If

    End Sub
    ''' <summary>
    ''' Ends the game after the tenth point. It increments the shared count of passed trials, picks
    ''' the matching message for counts 1 to 4 (any other count keeps the label's previous text),
    ''' and plays the reward video. The message label is shown only when the video ends, in
    ''' AxWindowsMediaPlayer1_PlayStateChange, or straight away in the catch below if the player
    ''' throws.
    ''' </summary>
    Private Sub Provasuperata()

        PanelButton.Visible = False
        provasuperataconfronto = True
        provesuperate = provesuperate + 1
        LblInfo.Text = ""
        LblInfo.Enabled = False
        LblPunti.Visible = False

        Select Case provesuperate
            Case 1
                LblProvaSuperata.Text = "COMPLIMENTI!" & vbNewLine & "HAI CONQUISTATO LA TUA " & vbNewLine & "PRIMA POZIONE!" & vbNewLine & " TORNA IN AULA " & vbNewLine & " E SCEGLI UN'ALTRA SFIDA. "
            Case 2
                LblProvaSuperata.Text = "COMPLIMENTI! " & vbNewLine & "HAI CONQUISTATO LA TUA" & vbNewLine & " SECONDA POZIONE! " & vbNewLine & " TORNA IN AULA " & vbNewLine & " E SCEGLI UN'ALTRA SFIDA "
            Case 3
                LblProvaSuperata.Text = "COMPLIMENTI! " & vbNewLine & "HAI CONQUISTATO LA TUA " & vbNewLine & "TERZA POZIONE!" & vbNewLine & " TORNA IN AULA " & vbNewLine & " E SCEGLI UN'ALTRA SFIDA. "
            Case 4
                LblProvaSuperata.Text = "COMPLIMENTI! " & vbNewLine & "HAI CONQUISTATO " & vbNewLine & "L'ULTIMA POZIONE! " & vbNewLine & " TORNA IN AULA. " & vbNewLine & " TI ATTENDE UNA SORPRESA!. "

        End Select

        ' The video is embedded as bytes, so it is written to a fixed file name in the temp
        ' folder, overwriting any earlier copy, and the player is pointed at that path.
        Dim videoBytes As Byte() = My.Resources.pozione_prova3
        tempPath = Path.Combine(Path.GetTempPath(), "tempVideo.mp4")

        File.WriteAllBytes(tempPath, videoBytes)
        Try
            AxWindowsMediaPlayer1.uiMode = "none"
            AxWindowsMediaPlayer1.settings.volume = 80         ' Valore tra 0 (mute) e 100 (volume massimo)
            AxWindowsMediaPlayer1.settings.mute = False        ' Imposta il muto (True) o disattivalo (False)
            AxWindowsMediaPlayer1.URL = tempPath
            AxWindowsMediaPlayer1.Ctlcontrols.play()
            AxWindowsMediaPlayer1.stretchToFit = True
            AxWindowsMediaPlayer1.Visible = True
        Catch ex As Exception
            ' When the video cannot be played, this applies the same end screen as the media-ended
            ' handler and centres the message in the client area.
            AxWindowsMediaPlayer1.Visible = False
            MessageBox.Show("IL VIDEO NON PUO' ESSERE RIPRODOTTO, MA PUOI COMUNQUE CONTINUARE IL GIOCO.")
            PanelButton.Visible = True
            Contenitore.Visible = False
            Bordo1.Visible = False
            Bordo2.Visible = False

            BtnAulaPozioni.Enabled = True
            BtnAulaPozioni.BackgroundImage = My.Resources.sfondo_puls_aula
            LblProvaSuperata.Left = (Me.ClientSize.Width - LblProvaSuperata.Width) / 2
            LblProvaSuperata.Top = (Me.ClientSize.Height - LblProvaSuperata.Height) / 2
            LblProvaSuperata.Visible = True
            LblProvaSuperata.BringToFront()
            BtnVia.Enabled = False
            BtnVia.Cursor = Cursors.Default

        End Try

    End Sub
    ''' <summary>
    ''' Only the media-ended state is acted on; every other state change passes through untouched.
    ''' </summary>
    Private Sub AxWindowsMediaPlayer1_PlayStateChange(sender As Object, e As _WMPOCXEvents_PlayStateChangeEvent) Handles AxWindowsMediaPlayer1.PlayStateChange
        If e.newState = 8 Then ' 8 è Media Ended
            ' Keeps the finished video on screen for one second, holding the UI thread, before the
            ' end screen replaces it.
            Thread.Sleep(1000)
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
            BtnAulaPozioni.BackgroundImage = My.Resources.sfondo_puls_aula
            BtnAulaPozioni.Enabled = True
            TableLayoutPanel2.Visible = False
            BtnVia.Enabled = False
            BtnVia.Cursor = Cursors.Default

            AxWindowsMediaPlayer1.Ctlcontrols.stop()
        End If

    End Sub


    ''' <summary>
    ''' Toggles the shared reading-help flag. Turning it on plays a spoken notice, shows a message
    ''' and gives the text labels a hand cursor. The functions in RegistraControlli read the flag
    ''' each time they run, so nothing needs registering again.
    ''' </summary>
    Private Sub AIUTOLETTURAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AIUTOLETTURAToolStripMenuItem.Click
        If aiutolettura = True Then
            aiutolettura = False
            LblInfo.Cursor = Cursors.Default
            AIUTOLETTURAToolStripMenuItem.Text = "ATTIVA AIUTO LETTURA"
            LblProvaSuperata.Cursor = Cursors.Default
        Else
            aiutolettura = True
            Try
                My.Computer.Audio.Play(My.Resources.aiutolettura, AudioPlayMode.Background)
            Catch ex As Exception
                MessageBox.Show("Errore durante la riproduzione del suono: " & ex.Message)
            End Try
            MsgBox("HAI ATTIVATO L'AIUTO ALLA LETTURA. PASSA IL MOUSE SUL TESTO PER SENTIRE IL COMANDO VOCALE")
            LblInfo.Cursor = Cursors.Hand
            LblProvaSuperata.Cursor = Cursors.Hand
            AIUTOLETTURAToolStripMenuItem.Text = "DISATTIVA AIUTO LETTURA"
        End If

    End Sub

    ''' <summary>
    ''' Application.Exit raises FormClosing with a reason other than UserClosing, so Form_closing
    ''' does not ask a second time.
    ''' </summary>
    Private Sub EsciToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ESCIToolStripMenuItem.Click
        Dim result As DialogResult
        result = MessageBox.Show("Sei sicuro di voler uscire?", "Conferma uscita", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = DialogResult.Yes Then
            Application.Exit()
        End If

    End Sub

    ''' <summary>
    ''' Only a close started by the user asks for confirmation, and answering No cancels it.
    ''' Answering Yes calls Application.Exit, which closes every open form, hidden ones included.
    ''' </summary>
    Private Sub Form_closing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then

            ' Conferma uscita
            Dim result As DialogResult = MessageBox.Show("Sei sicuro di voler uscire?", "Conferma uscita", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.No Then
                e.Cancel = True
            Else
                ' Termina tutte le applicazioni se stai usando More Forms.
                System.Windows.Forms.Application.Exit()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Only flips the shared flag and the menu text. The answer routines read suoni on each answer,
    ''' so the change applies from the next answer.
    ''' </summary>
    Private Sub DisattivaSuoniToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DISATTIVASUONIToolStripMenuItem.Click
        If suoni = True Then
            suoni = False
            DISATTIVASUONIToolStripMenuItem.Text = "ATTIVA SUONI"
        Else
            suoni = True
            DISATTIVASUONIToolStripMenuItem.Text = "DISATTIVA SUONI"
        End If

    End Sub

    ''' <summary>
    ''' Saves this form's layout through LayoutManager, stops any background sound, and hides the
    ''' form rather than closing it, so the score and round state are still there on return.
    ''' BtnAulaPozioni_Click does the same.
    ''' </summary>
    Private Sub TORNAINAULAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TORNAINAULAToolStripMenuItem.Click
        LayoutManager.Salva(Me)
        My.Computer.Audio.Stop()
        FrmIntro.Show()
        Hide()

    End Sub
    Private Sub BtnAulaPozioni_Click(sender As Object, e As EventArgs) Handles BtnAulaPozioni.Click
        LayoutManager.Salva(Me)
        My.Computer.Audio.Stop()
        FrmIntro.Show()
        Hide()

    End Sub

    Private Sub INFODIDATTICHEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles INFODIDATTICHEToolStripMenuItem.Click
        MessageBox.Show("CONTENUTI" & vbNewLine & "- Confronto di numeri." & vbNewLine & "- I simboli >, <, = " & vbNewLine & "OBIETTIVI" & vbNewLine & "- Individuare il maggiore o il minore in una serie di numeri." & vbNewLine & "- Confrontare i numeri da 0 a 9, utilizzando i simboli >, <, =." & vbNewLine & "- Completare confronti aperti.", "Informazioni didattiche")

    End Sub
    ''' <summary>
    ''' Load runs once, as the form is hidden and never closed, so the spoken introduction plays
    ''' only on the first entry.
    ''' </summary>
    Private Async Sub Frmconfronto_load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Everything except the intro text and the buttons starts hidden; BtnVia_Click reveals the
        ' play area.
        WindowState = FormWindowState.Maximized
        LblPunti.Visible = False
        Contenitore.Visible = False
        PicEsito.Visible = False
        BtnAulaPozioni.Visible = True
        Pic_Aiuto.Visible = False
        Bordo1.Visible = False
        Bordo2.Visible = False
        TableLayoutPanel2.Visible = False
        CentraMediaPlayer()
        LblInfo.Text = "PER CONQUISTARE LA POZIONE MICROBUS DEVI RAGGIUNGERE 10 PUNTI. PREMI VIA E SEGUI I COMANDI."
        RegistraControlli()
        If primoingresso = True Then
            Await Task.Delay(200)
            My.Computer.Audio.Play(My.Resources.info_prova3, AudioPlayMode.Background)
            primoingresso = False
        End If

    End Sub

    ''' <summary>
    ''' This is an Async Sub, so the click handler that called it returns at the first Await and the
    ''' UI keeps running during the pauses. It adds the point; at 10 it waits 3.5 seconds for the
    ''' applause, runs Provasuperata, and returns early so no new round is drawn. Otherwise it shows
    ''' the stage's feedback, plays the success sound if enabled, waits 1.5 seconds and draws the
    ''' next round.
    ''' </summary>
    Private Async Sub RispostaEsatta()

        punti += 1
        LblPunti.Text = $"PUNTI: {punti}"
        LblPunti.Visible = True
        If punti = 10 Then
            If suoni = True Then
                My.Computer.Audio.Play(My.Resources.applauso, AudioPlayMode.Background)
            End If
            Await Task.Delay(3500)
            Provasuperata()
            Exit Sub
        End If
        Dim ScalaLarghezza_contenitore As Double = Contenitore.Width / initSize_contenitore.Width
        Dim ScalaAltezza_contenitore As Double = Contenitore.Height / initSize_contenitore.Height
        ' The feedback picture is placed according to the container scale. Stage 1 shows OK on the
        ' labels instead and does not make the picture visible.
        PicEsito.Location = New Point(328 * ScalaLarghezza_contenitore, 149 * ScalaAltezza_contenitore)

        Select Case tipo

            Case 1
                LblPrimoNumero.Text = "OK!"
                LblSecondoNumero.Text = "OK!"
                LblTerzoNumero.Text = "OK!"
                ' Until NuovoOggetto draws the next round, tipo 0 makes a click on a label no answer.
                tipo = 0
                ' Stage 1 alternates between greater and smaller: a round asking for the greater
                ' digit is followed by one asking for the smaller, whether the answer was right or
                ' wrong.
                If sottotipo = 1 Then
                    sottotipo = 2
                Else
                    sottotipo = 1
                End If

            Case 2

                ' Disabling the sign buttons before the first Await prevents a second answer
                ' during the pauses; NuovoOggetto re-enables them.
                BtnNumero2.Enabled = False
                BtnNumero7.Enabled = False
                BtnNumero4.Enabled = False
                ' The right sign replaces the question mark for one second, before the label is
                ' hidden and the picture is shown.
                If primonumero = terzonumero Then
                    LblSecondoNumero.Text = "="
                ElseIf primonumero > terzonumero Then
                    LblSecondoNumero.Text = ">"
                Else
                    LblSecondoNumero.Text = "<"
                End If
                Await Task.Delay(1000)
                LblSecondoNumero.Visible = False
                PicEsito.Image = My.Resources.gatto_ok
                PicEsito.Visible = True


            Case 3

                Await Task.Delay(1000)
                LblSecondoNumero.Visible = False
                PicEsito.Image = My.Resources.gatto_ok
                PicEsito.Visible = True

        End Select
        If suoni = True Then
            PlayVictorySound()
        End If
        Await Task.Delay(1500)
        NuovoOggetto()
    End Sub

    ''' <summary>
    ''' Follows the same flow as RispostaEsatta without adding a point. It shows the unchanged
    ''' score, marks the round as wrong, plays the failure sound if enabled, waits 1.5 seconds and
    ''' draws a new round with fresh digits, so a missed question is not repeated.
    ''' </summary>
    Private Async Sub RispostaSbagliata()
        LblPunti.Text = $"PUNTI: {punti}"
        LblPunti.Visible = True

        Dim ScalaLarghezza_contenitore As Double = Contenitore.Width / initSize_contenitore.Width
        Dim ScalaAltezza_contenitore As Double = Contenitore.Height / initSize_contenitore.Height
        PicEsito.Location = New Point(328 * ScalaLarghezza_contenitore, 149 * ScalaAltezza_contenitore)
        Select Case tipo

            Case 1
                LblPrimoNumero.Text = "NO!"
                LblSecondoNumero.Text = "NO!"
                LblTerzoNumero.Text = "NO!"
                tipo = 0
                If sottotipo = 1 Then
                    sottotipo = 2
                Else
                    sottotipo = 1
                End If

            Case 2

                ' As after a right answer, the sign buttons stay disabled until the next round.
                BtnNumero2.Enabled = False
                BtnNumero7.Enabled = False
                BtnNumero4.Enabled = False
                ' The smaller font makes room for the NO! text in the labels; NuovoOggetto
                ' restores size 55 on the next stage-2 round.
                LblPrimoNumero.Font = New Font("Arial", 45, FontStyle.Bold)
                LblTerzoNumero.Font = New Font("Arial", 45, FontStyle.Bold)
                LblPrimoNumero.Text = "NO!"
                LblTerzoNumero.Text = "NO!"
                LblSecondoNumero.Visible = False
                PicEsito.Image = My.Resources.gatto_ko
                PicEsito.Visible = True

            Case 3

                LblPrimoNumero.Font = New Font("Arial", 45, FontStyle.Bold)
                LblTerzoNumero.Font = New Font("Arial", 45, FontStyle.Bold)
                LblPrimoNumero.Text = "NO!"
                LblTerzoNumero.Text = "NO!"
                LblSecondoNumero.Visible = False
                PicEsito.Image = My.Resources.gatto_ko
                PicEsito.Visible = True

        End Select

        If suoni = True Then
            PlayFailureSound()
        End If
        Await Task.Delay(1500)
        NuovoOggetto()
    End Sub

End Class
