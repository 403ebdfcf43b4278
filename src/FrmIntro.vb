''' <summary>
''' L'aula delle pozioni: da qui si apre ogni prova e qui si torna. Le prove vengono nascoste,
''' mai chiuse, così ognuna tiene i suoi progressi.
''' </summary>
Public Class FrmIntro
    ''' <summary>
    ''' One manager for the four potion buttons. As the AudioManager tests use them, 500 is the
    ''' hover delay and 1000 the debounce, both in milliseconds.
    ''' </summary>
    Dim AM As New AudioManager(500, 1000)

    'Vedi modulo layout manager
    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' Copies the layout that the window just hidden stored with Salva. Size and place apply
        ' only to a normal window, and only once a normal one has been saved.
        WindowState = LayoutManager.LastState
        If LayoutManager.LastState = FormWindowState.Normal Then
            Size = LayoutManager.LastSize
            If LayoutManager.HasLocation Then
                StartPosition = FormStartPosition.Manual
                Location = LayoutManager.LastLocation
            End If
        End If
        ' Runs on every show, so trials won while the classroom was hidden are reflected.
        If Visible Then MostraPozioni()
    End Sub

    ''' <summary>
    ''' Il pulsante di una pozione già conquistata si spegne; con tutte e quattro l'aula mostra la
    ''' sorpresa promessa dall'ultima pergamena, l'attestato.
    ''' </summary>
    Private Sub MostraPozioni()
        ' A won trial's button is disabled, so it cannot be reopened from here.
        BtnNumeri.Enabled = Not provasuperatanumeri
        BtnLineaNumeri.Enabled = Not provasuperatalineanumeri
        BtnConfronto.Enabled = Not provasuperataconfronto
        BtnRiordino.Enabled = Not provasuperatariordino
        ' Nothing here switches the certificate back off once all four flags are true.
        If provasuperatanumeri AndAlso provasuperatalineanumeri AndAlso provasuperataconfronto AndAlso provasuperatariordino Then
            BackgroundImage = My.Resources.sfondo_finale
            PanelButton.Visible = False
            PicAttestato.Visible = True
            If suoni Then My.Computer.Audio.Play(My.Resources.cerimonia, AudioPlayMode.Background)
        End If
    End Sub

    Private Sub FrmIntro_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' This matches LayoutManager's initial Maximized state, so the first VisibleChanged keeps
        ' the window maximized.
        WindowState = FormWindowState.Maximized
        ' The provider reads aiutolettura on every hover and returns Nothing when the aid is off,
        ' so no sound plays and no re-registering is needed.
        AM.Register(BtnNumeri, Function() If(aiutolettura, My.Resources.btn_numeri, Nothing), False, True)
        AM.Register(BtnLineaNumeri, Function() If(aiutolettura, My.Resources.btn_linea_numeri, Nothing), False, True)
        AM.Register(BtnConfronto, Function() If(aiutolettura, My.Resources.btn_confronti, Nothing), False, True)
        AM.Register(BtnRiordino, Function() If(aiutolettura, My.Resources.btn_riordino, Nothing), False, True)
    End Sub

    Private Sub ApriProva(prova As Form)
        ' Salva must run before the trial is shown, because the trial's VisibleChanged reads what
        ' it stores.
        LayoutManager.Salva(Me)
        My.Computer.Audio.Stop()
        prova.Show()
        Hide()
    End Sub

    Private Sub BtnNumeri_Click(sender As Object, e As EventArgs) Handles BtnNumeri.Click
        ' FrmNumeri is the default instance, the same form each time, so its progress is kept.
        ApriProva(FrmNumeri)
    End Sub

    Private Sub BtnLineaNumeri_Click(sender As Object, e As EventArgs) Handles BtnLineaNumeri.Click
        ApriProva(FrmLineaNumeri)
    End Sub

    Private Sub BtnConfronto_Click(sender As Object, e As EventArgs) Handles BtnConfronto.Click
        ApriProva(FrmConfronto)
    End Sub

    Private Sub BtnRiordino_Click(sender As Object, e As EventArgs) Handles BtnRiordino.Click
        ApriProva(FrmRiordino)
    End Sub

    Private Sub Form_closing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Only a close by the user asks. The ApplicationExitCall from Application.Exit passes
        ' without a second prompt, and it closes the hidden trials too.
        If e.CloseReason = CloseReason.UserClosing Then
            Dim result = MessageBox.Show("Sei sicuro di voler uscire?", "Conferma uscita", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.No Then
                e.Cancel = True
            Else
                Application.Exit()
            End If
        End If
    End Sub
End Class
