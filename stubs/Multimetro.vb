' Stands in for: the bench multimeter on COM3 (9600 8N1; Device's 3014 bench and Taratura's
' Test_mul and auxiliary-voltage check). SCPI text lines ended by CRLF: ":SYST:REM"/":SYST:LOC"
' (key "remoto"), ":SYST:BEEP" (counted, key "beep"), ":CONF:FUNC" chooses the function (key
' "funzione"); ":READ?" is answered with the value the meter was set to for that function (keys
' "VOLT", "CURR", "RES"; set them on the control port).
'   mono Stubs.exe multimetro [PORT=5003] [CONTROLPORT=6003]
Imports System.IO

Module Multimetro

    Public Sub Avvia(ByVal args() As String)
        Strumento.Avvia(args, 5003, AddressOf Linea, "remoto", "LOC", "beep", "0", "funzione", "VOLT", "VOLT", "15.000", "CURR", "0.004", "RES", "100.0")
    End Sub

    Private Sub Linea(ByVal s As Stream)
        Do
            Dim riga As String = LeggiRiga(s)
            If riga Is Nothing Then Return
            If riga = ":SYST:REM" OrElse riga = ":SYST:LOC" Then
                Scrivi("remoto", riga.Substring(6))
            ElseIf riga = ":SYST:BEEP" Then
                Scrivi("beep", CStr(CInt(Leggi("beep")) + 1))
            ElseIf riga.StartsWith(":CONF:") Then
                Scrivi("funzione", riga.Substring(6))
            ElseIf riga = ":READ?" Then
                Rispondi(s, Leggi(Leggi("funzione")) & vbCrLf)
            Else
                Console.WriteLine("multimetro: unknown: " & riga)
            End If
        Loop
    End Sub

End Module
