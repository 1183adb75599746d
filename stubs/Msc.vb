' Stands in for: the MSC calibrator (Taratura's MSC group, on the COM chosen in cmb_com_MSC,
' 115200 8N1). Lines ended by CRLF, as Taratura.Set_Tipo_MSC and Set_misura_MSC send them:
' "SOUR:FUNC n" keeps the input type n (key "funzione") and answers "FUNC n";
' "SOUR:VAL n,v" keeps value v for type n (key "valore_n") and answers "VAL n,v" as kept.
'   mono Stubs.exe msc [PORT=5007] [CONTROLPORT=6007]
Imports System.IO

Module Msc

    Public Sub Avvia(ByVal args() As String)
        Strumento.Avvia(args, 5007, AddressOf Linea, "funzione", "0")
    End Sub

    Private Sub Linea(ByVal s As Stream)
        Do
            Dim riga As String = LeggiRiga(s)
            If riga Is Nothing Then Return
            If riga.StartsWith("SOUR:FUNC ") Then
                Scrivi("funzione", CStr(CInt(riga.Substring(10))))
                Rispondi(s, "FUNC " & Leggi("funzione") & vbCrLf)
            ElseIf riga.StartsWith("SOUR:VAL ") AndAlso riga.Contains(",") Then
                Dim parti() As String = riga.Substring(9).Split(","c)
                Dim tipo As String = CStr(CInt(parti(0)))
                Scrivi("valore_" & tipo, Numero(parti(1)).ToString())
                Rispondi(s, "VAL " & tipo & "," & Leggi("valore_" & tipo) & vbCrLf)
            Else
                Rispondi(s, "ERR" & vbCrLf)
            End If
        Loop
    End Sub

End Module
