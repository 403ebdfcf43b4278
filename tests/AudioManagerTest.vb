''' <summary>
''' Checks AudioManager's hover timing on a label in its own shown window. The sound provider counts
''' its calls, and Campo reads the private _lastPlay. The first test expects three things: leaving
''' before the delay cancels the sound, staying past the delay asks the provider once and records
''' _lastPlay, and a new hover within the debounce asks nothing. The second test expects a provider
''' that returns Nothing to be asked on every hover while _lastPlay stays at Date.MinValue, so the
''' debounce never starts.
''' </summary>
Public Class AudioManagerTest
    ''' <summary>
    ''' A label on a window of its own, shown and registered with the provider.
    ''' </summary>
    Private Shared Function Registra(am As AudioManager, fornitore As Func(Of Object)) As Label
        Dim finestra As New Form()
        Dim etichetta As New Label()
        finestra.Controls.Add(etichetta)
        finestra.Show()
        am.Register(etichetta, fornitore)
        Return etichetta
    End Function

    <Fact>
    Public Sub Ritardo_AnnullatoUscendo_PoiUnSoloSuonoNelDebounce()
        Esegui(Sub()
                   Dim chiamate As Integer = 0
                   ' A 200 ms delay and a 1500 ms debounce. Entering and leaving after 100 ms is
                   ' under 200, so there is no call. After re-entering, the count is still 0 at
                   ' 100 ms and reaches 1 by 350 ms.
                   Dim am As New AudioManager(200, 1500)
                   Dim etichetta = Registra(am, Function()
                                                    chiamate += 1
                                                    Return Corso_Pozioni_Magiche.My.Resources.suono_ok
                                                End Function)
                   ' Leaving before the delay cancels the sound.
                   Evento(etichetta, "OnMouseEnter", EventArgs.Empty)
                   Attendi(100)
                   Evento(etichetta, "OnMouseLeave", EventArgs.Empty)
                   Attendi(300)
                   Assert.Equal(0, chiamate)
                   Evento(etichetta, "OnMouseEnter", EventArgs.Empty)
                   Attendi(100)
                   Assert.Equal(0, chiamate)
                   Attendi(250)
                   Assert.Equal(1, chiamate)
                   ' Date.MinValue is _lastPlay's value before anything has played.
                   Assert.NotEqual(Date.MinValue, Campo(am, "_lastPlay"))
                   ' A second hover within the debounce plays nothing.
                   Evento(etichetta, "OnMouseLeave", EventArgs.Empty)
                   Evento(etichetta, "OnMouseEnter", EventArgs.Empty)
                   ' 400 ms is past the 200 ms delay but still inside 1500 ms since the last
                   ' sound, and the provider is not even called. So the debounce is checked before
                   ' the sound is asked for.
                   Attendi(400)
                   Assert.Equal(1, chiamate)
                   etichetta.FindForm().Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub NienteDaSuonare_NonFaScattareIlDebounce()
        Esegui(Sub()
                   Dim chiamate As Integer = 0
                   ' A 5000 ms debounce would block the second hover if the first had started it.
                   ' The count reaching 2 shows that a Nothing sound starts no debounce.
                   Dim am As New AudioManager(100, 5000)
                   Dim etichetta = Registra(am, Function()
                                                    chiamate += 1
                                                    Return Nothing
                                                End Function)
                   For volta As Integer = 1 To 2
                       Evento(etichetta, "OnMouseEnter", EventArgs.Empty)
                       Attendi(250)
                       Evento(etichetta, "OnMouseLeave", EventArgs.Empty)
                       Assert.Equal(volta, chiamate)
                   Next
                   ' Still MinValue after both hovers, because nothing was ever played.
                   Assert.Equal(Date.MinValue, Campo(am, "_lastPlay"))
                   etichetta.FindForm().Dispose()
               End Sub)
    End Sub
End Class
