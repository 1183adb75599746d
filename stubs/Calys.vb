' Stands in for: the Calys 1200 calibrator (FORM_rampa_calys1200 on COM8, Taratura's Test_cal and
' Misura_temp on the COM chosen in cmb_com_calys). Text lines ended by LF: "REM" and "LOC" switch
' remote control on and off; while remote, "HEADER ARGUMENT" lines (SOUR:..., RAMP:..., CRAMP:...)
' are kept under their header, and argument-less ones (RAMP:STOP, RAMP:CONTinue) under the part
' before the last colon. "SOUR:TC:RJUN?" is answered with the internal reference junction
' temperature (key "rjun"); any other "HEADER?" with what was kept under HEADER.
'   mono Stubs.exe calys [PORT=5008] [CONTROLPORT=6008]
Imports System.IO

Module Calys

    Public Sub Avvia(ByVal args() As String)
        Strumento.Avvia(args, 5008, AddressOf Linea, "remoto", "LOC", "rjun", "23.50")
    End Sub

    Private Sub Linea(ByVal s As Stream)
        Do
            Dim riga As String = LeggiRiga(s)
            If riga Is Nothing Then Return
            Dim spazio As Integer = riga.IndexOf(" "c)
            Dim intestazione As String = If(spazio < 0, riga, riga.Substring(0, spazio))
            Dim argomento As String = If(spazio < 0, "", riga.Substring(spazio + 1).Trim())
            If riga = "REM" OrElse riga = "LOC" Then
                Scrivi("remoto", riga)
            ElseIf intestazione.EndsWith("?") Then
                Dim chiave As String = intestazione.TrimEnd("?"c)
                Rispondi(s, If(chiave = "SOUR:TC:RJUN", Leggi("rjun"), Leggi(chiave)) & vbLf)
            ElseIf Leggi("remoto") <> "REM" Then
                Console.WriteLine("calys: not in remote, ignored: " & riga)
            ElseIf argomento <> "" Then
                Scrivi(intestazione, argomento)
            ElseIf intestazione.Contains(":") Then
                Scrivi(intestazione.Substring(0, intestazione.LastIndexOf(":"c)), intestazione.Substring(intestazione.LastIndexOf(":"c) + 1))
            Else
                Console.WriteLine("calys: unknown: " & riga)
            End If
        Loop
    End Sub

End Module
