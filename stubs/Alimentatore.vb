' Stands in for: the bench power supply on COM4 (2400 8N1; Device.conf_alim1 and Taratura's
' Accendi/Spegni pezzo). Commands ended by CR, no replies: "KOE" output on and "KOD" output off
' (key "uscita", ON/OFF), "SI x" current limit (key "corrente"), "SV x" voltage (key "tensione").
'   mono Stubs.exe alimentatore [PORT=5004] [CONTROLPORT=6004]
Imports System.IO

Module Alimentatore

    Public Sub Avvia(ByVal args() As String)
        Strumento.Avvia(args, 5004, AddressOf Linea, "uscita", "OFF", "corrente", "0", "tensione", "0")
    End Sub

    Private Sub Linea(ByVal s As Stream)
        Do
            Dim riga As String = LeggiRiga(s)
            If riga Is Nothing Then Return
            If riga = "KOE" Then
                Scrivi("uscita", "ON")
            ElseIf riga = "KOD" Then
                Scrivi("uscita", "OFF")
            ElseIf riga.StartsWith("SI ") Then
                Scrivi("corrente", riga.Substring(3))
            ElseIf riga.StartsWith("SV ") Then
                Scrivi("tensione", riga.Substring(3))
            Else
                Console.WriteLine("alimentatore: unknown: " & riga)
            End If
        Loop
    End Sub

End Module
