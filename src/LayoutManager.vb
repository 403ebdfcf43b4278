''' <summary>
''' Ricorda stato, dimensioni e posizione della finestra, così la form mostrata dopo (nel suo
''' VisibleChanged) appare come quella appena nascosta.
''' </summary>
Public Module LayoutManager
    ' All'inizio la prima form mostrata resta massimizzata, come chiede il suo Load.
    Public LastState As FormWindowState = FormWindowState.Maximized
    Public LastSize As Size
    Public LastLocation As Point
    Public HasLocation As Boolean = False

    ''' <summary>
    ''' Va chiamata prima di nascondere la form. Dimensioni e posizione contano solo per una
    ''' finestra normale.
    ''' </summary>
    Public Sub Salva(frm As Form)
        LastState = frm.WindowState
        If frm.WindowState = FormWindowState.Normal Then
            LastSize = frm.Size
            LastLocation = frm.Location
            HasLocation = True
        End If
    End Sub
End Module
