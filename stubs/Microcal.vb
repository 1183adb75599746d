' Stands in for: the Microcal 200 calibrator (Taratura's Test_cal and Misura_temp on the COM chosen
' in cmb_com_mcal, 9600 8N1). Frames of 8 bytes: id, command, four data bytes, check high and low
' byte, where the check is the sum of the four data bytes; a frame with a wrong check gets no
' reply. Command 128 keeps the type bytes (key "tipo"), 129 the value as a signed 32-bit count
' (key "valore"), 130 the remote byte (key "remoto"); each is answered with a frame of the same
' layout carrying what is now kept. Command 1 is answered with the reference temperature (key
' "tamb", in degrees) as a count of hundredths in the four data bytes, most significant first.
'   mono Stubs.exe microcal [PORT=5005] [CONTROLPORT=6005]
Imports System.IO

Module Microcal

    Public Sub Avvia(ByVal args() As String)
        Strumento.Avvia(args, 5005, AddressOf Linea, "tipo", "0,0,0,0", "valore", "0", "remoto", "0", "tamb", "23.54")
    End Sub

    Private Sub Linea(ByVal s As Stream)
        Dim f(7) As Byte
        Do
            For i As Integer = 0 To 7
                Dim b As Integer = s.ReadByte()
                If b < 0 Then Return
                f(i) = CByte(b)
            Next
            If f(6) * 256 + f(7) <> CInt(f(2)) + f(3) + f(4) + f(5) Then
                Console.WriteLine("microcal: wrong check, frame ignored: " & BitConverter.ToString(f))
                Continue Do
            End If
            Dim dati() As Byte = {f(2), f(3), f(4), f(5)}
            Select Case f(1)
                Case 128
                    Scrivi("tipo", String.Join(",", dati))
                Case 129
                    Dim conteggio As Long = (CLng(f(2)) << 24) Or (CLng(f(3)) << 16) Or (CLng(f(4)) << 8) Or f(5)
                    If conteggio >= (1L << 31) Then conteggio -= (1L << 32)
                    Scrivi("valore", CStr(conteggio))
                Case 130
                    Scrivi("remoto", CStr(f(2)))
                Case 1
                    Dim centesimi As Long = CLng(Math.Round(Numero(Leggi("tamb")) * 100))
                    dati = New Byte() {CByte((centesimi >> 24) And 255), CByte((centesimi >> 16) And 255), CByte((centesimi >> 8) And 255), CByte(centesimi And 255)}
                Case Else
                    Console.WriteLine("microcal: unknown command " & f(1))
                    Continue Do
            End Select
            Dim somma As Integer = CInt(dati(0)) + dati(1) + dati(2) + dati(3)
            s.Write(New Byte() {f(0), f(1), dati(0), dati(1), dati(2), dati(3), CByte(somma \ 256), CByte(somma Mod 256)}, 0, 8)
        Loop
    End Sub

End Module
