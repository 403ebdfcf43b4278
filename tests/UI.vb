Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Every test body runs on one UI thread, as in the program: My.Forms keeps its default instances
''' per thread. Awaited delays and timers go on only while the test pumps messages (Attendi).
''' </summary>
Public Module UI
    Private ReadOnly Coda As New BlockingCollection(Of Action)
    Private ReadOnly Filo As Thread = AvviaFilo()

    Private Function AvviaFilo() As Thread
        Dim t As New Thread(Sub()
                                ' The program's message loop installs this context; awaits come back through it.
                                SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
                                For Each lavoro In Coda.GetConsumingEnumerable()
                                    lavoro()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    Friend ReadOnly Property Forms As Corso_Pozioni_Magiche.My.MyProject.MyForms
        Get
            Return Corso_Pozioni_Magiche.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Runs the body on the UI thread, after putting the game back to its start: forms disposed,
    ''' shared state and layout as at launch.
    ''' </summary>
    Public Sub Esegui(corpo As Action)
        Dim errore As Exception = Nothing
        Using fatto As New ManualResetEventSlim()
            Coda.Add(Sub()
                         Try
                             Ricomincia()
                             corpo()
                         Catch ex As Exception
                             errore = ex
                         End Try
                         fatto.Set()
                     End Sub)
            fatto.Wait()
        End Using
        If errore IsNot Nothing Then ExceptionDispatchInfo.Capture(errore).Throw()
    End Sub

    Private Sub Ricomincia()
        Forms.FrmIntro = Nothing
        Forms.FrmNumeri = Nothing
        Forms.FrmLineaNumeri = Nothing
        Forms.FrmConfronto = Nothing
        Forms.FrmRiordino = Nothing
        aiutolettura = False
        suoni = True
        provesuperate = 0
        provasuperatanumeri = False
        provasuperatalineanumeri = False
        provasuperataconfronto = False
        provasuperatariordino = False
        LayoutManager.LastState = FormWindowState.Maximized
        LayoutManager.HasLocation = False
        Attendi(50)
    End Sub

    Public Sub Attendi(ms As Integer)
        Dim fine = Date.Now.AddMilliseconds(ms)
        While Date.Now < fine
            Application.DoEvents()
            Thread.Sleep(5)
        End While
    End Sub

    ''' <summary>
    ''' Pumps messages until the condition holds, failing after the timeout.
    ''' </summary>
    Public Sub AttendiFinche(condizione As Func(Of Boolean), Optional timeoutMs As Integer = 15000)
        Dim fine = Date.Now.AddMilliseconds(timeoutMs)
        While Not condizione() AndAlso Date.Now < fine
            Application.DoEvents()
            Thread.Sleep(5)
        End While
        Assert.True(condizione(), "condition not reached in time")
    End Sub

    Public Function Campo(oggetto As Object, nome As String) As Object
        Return oggetto.GetType().GetField(nome, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(oggetto)
    End Function

    Public Sub ImpostaCampo(oggetto As Object, nome As String, valore As Object)
        oggetto.GetType().GetField(nome, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(oggetto, valore)
    End Sub

    ''' <summary>
    ''' Raises a protected On... event method of a control, as the user's mouse or keyboard would.
    ''' </summary>
    Public Sub Evento(ctrl As Control, metodo As String, argomenti As EventArgs)
        GetType(Control).GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctrl, {argomenti})
    End Sub

    ''' <summary>
    ''' Shows a trial, lets its Load end (the first time it waits 200 ms) and presses VIA.
    ''' </summary>
    Public Function Via(Of T As Form)(prova As T) As T
        prova.Show()
        Attendi(400)
        CType(prova.GetType().GetProperty("BtnVia", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(prova), Button).PerformClick()
        Return prova
    End Function

    ''' <summary>
    ''' The ten digit buttons BtnNumero0 to BtnNumero9 of a trial form, in digit order.
    ''' </summary>
    Public Function Cifre(frm As Form) As Button()
        Return Enumerable.Range(0, 10).Select(Function(i) CType(frm.GetType().GetProperty("BtnNumero" & i, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), Button)).ToArray()
    End Function

    Public Sub Clicca(ctrl As Control)
        Evento(ctrl, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Drags a label and drops it with the pointer at the given point of its container.
    ''' </summary>
    Public Sub Trascina(lbl As Label, puntoNelContenitore As Point)
        Evento(lbl, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Cursor.Position = lbl.Parent.PointToScreen(puntoNelContenitore)
        Attendi(20)
        Evento(lbl, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 5, 5, 0))
        Evento(lbl, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
    End Sub

    ''' <summary>
    ''' The labels that a trial builds in its container: "lblTarget" slots or "lblDrag" numbers.
    ''' </summary>
    Public Function Sagome(contenitore As Control, nome As String) As List(Of Label)
        Return contenitore.Controls.OfType(Of Label)().Where(Function(l) l.Name = nome).ToList()
    End Function

    Public Function CentroDi(lbl As Label) As Point
        Return New Point(lbl.Left + lbl.Width \ 2, lbl.Top + lbl.Height \ 2)
    End Function

    ''' <summary>
    ''' Drops every number on the slot with its own Tag, as a child who gets each one right.
    ''' </summary>
    Public Sub Componi(contenitore As Control)
        Dim bersagli = Sagome(contenitore, "lblTarget")
        For Each numero In Sagome(contenitore, "lblDrag")
            Trascina(numero, CentroDi(bersagli.First(Function(b) Equals(b.Tag, numero.Tag))))
            AttendiFinche(Function() Not numero.Visible, 3000)
        Next
    End Sub

    ''' <summary>
    ''' Answers the next message box with the given button and returns its caption.
    ''' </summary>
    Public Function Rispondi(risposta As DialogResult, azione As Action) As String
        Dim titolo As String = Nothing
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If f.GetType().Name = "MessageBoxForm" Then
                                           timer.Stop()
                                           titolo = f.Text
                                           f.DialogResult = risposta
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        azione()
        timer.Dispose()
        Return titolo
    End Function
End Module
