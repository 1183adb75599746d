' Stands in for: the Additel 221A calibrator (Taratura's Test_cal and Misura_temp on the COM chosen
' in cmb_com_additel, 9600 8N1). Text lines ended by CRLF, each echoed back:
'   "255:W:SVAL:v" keeps the source value (key "valore"); "255:W:MTC:n:..." sets the measurement
'   to thermocouple n (key "misura", "TC:" and the letter: 0 S, 1 R, 2 B, 3 K, 4 N, 5 E, 6 J, 7 T,
'   as Set_additel pairs STC codes with sel_cal's types); any other "255:W:CMD" keeps the source
'   command (key "sorgente").
'   "255:R:MITEM:1" is answered "255:R:MITEM:" and the measurement kept ("V" at start);
'   "255:R:MVAL:1" is answered "255:R:MVAL:1:C:" and the measured temperature (key "tamb").
'   mono Stubs.exe additel [PORT=5006] [CONTROLPORT=6006]
Imports System.IO

Module Additel

    Public Sub Avvia(ByVal args() As String)
        Strumento.Avvia(args, 5006, AddressOf Linea, "sorgente", "", "valore", "0", "misura", "V", "tamb", "23.54")
    End Sub

    Private Sub Linea(ByVal s As Stream)
        Do
            Dim riga As String = LeggiRiga(s)
            If riga Is Nothing Then Return
            If riga.StartsWith("255:W:SVAL:") Then
                Scrivi("valore", riga.Substring(11))
                Rispondi(s, riga & vbCrLf)
            ElseIf riga.StartsWith("255:W:MTC:") Then
                Scrivi("misura", "TC:" & "SRBKNEJT".Substring(CInt(riga.Split(":"c)(3)), 1))
                Rispondi(s, riga & vbCrLf)
            ElseIf riga.StartsWith("255:W:") Then
                Scrivi("sorgente", riga.Substring(6))
                Rispondi(s, riga & vbCrLf)
            ElseIf riga = "255:R:MITEM:1" Then
                Rispondi(s, "255:R:MITEM:" & Leggi("misura") & vbCrLf)
            ElseIf riga = "255:R:MVAL:1" Then
                Rispondi(s, "255:R:MVAL:1:C:" & Numero(Leggi("tamb")).ToString("0.000") & vbCrLf)
            Else
                Console.WriteLine("additel: unknown: " & riga)
            End If
        Loop
    End Sub

End Module
