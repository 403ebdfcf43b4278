''' <summary>
''' Stato del gioco condiviso da tutte le form.
''' </summary>
Public Module VariabiliGlobali
    ' Spento all'avvio, come dice il menu "ATTIVA AIUTO LETTURA".
    Public aiutolettura As Boolean = False
    ' Acceso all'avvio, come dice il menu "DISATTIVA SUONI".
    Public suoni As Boolean = True
    ' Prove superate: sceglie il testo della pergamena finale, da 1 a 4.
    Public provesuperate As Integer = 0
    Public provasuperatanumeri As Boolean = False
    Public provasuperatalineanumeri As Boolean = False
    Public provasuperataconfronto As Boolean = False
    Public provasuperatariordino As Boolean = False
    ' File temporaneo del video della prova superata.
    Public tempPath As String
End Module
