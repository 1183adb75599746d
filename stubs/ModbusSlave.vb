' Stands in for: the Modbus I/O module that the program configures, reads and calibrates.
' One plain Modbus slave with a register bank per unit address (1..247, made on first use):
' holding and input registers are one bank of 16-bit registers, coils and discrete inputs one
' bit bank, both 0x0500 long. Function codes 1, 2, 3, 4, 5, 6, 15, 16, 23 and the program's
' own function 20 (EEPROM read, sub-function 2, and write, sub-function 4).
' Reached as Modbus TCP on 127.0.0.1:PORT and as serial RTU or ASCII frames (raw bytes) on
' 127.0.0.1:SERIALPORT, which socat links to a pty such as COM1.
'   mono Stubs.exe modbus [PORT=502] [SERIALPORT=5001]
Imports System.Collections.Generic
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module ModbusSlave

    ''' <summary>Registers and bits per unit: addresses 0 to 0x04FF.</summary>
    Const DIMENSIONE As Integer = &H500
    ''' <summary>EEPROM bytes per unit, reached by function 20: registers 0 to 0x7FFF.</summary>
    Const DIMENSIONE_EEPROM As Integer = &H10000
    ''' <summary>Silence that ends a serial frame whose length the function code does not tell.</summary>
    Const SILENZIO_MS As Integer = 50

    ''' <summary>The state of one module.</summary>
    Private Class Banco
        Public registri(DIMENSIONE - 1) As UShort
        Public bit(DIMENSIONE - 1) As Boolean
        Public eeprom(DIMENSIONE_EEPROM - 1) As Byte
    End Class

    Private banchi As New Dictionary(Of Byte, Banco)
    Private blocco As New Object

    ''' <summary>Starts both listeners and runs until the process is killed.</summary>
    Public Sub Avvia(ByVal args() As String)
        Dim porta_tcp As Integer = 502
        Dim porta_seriale As Integer = 5001
        If args.Length > 1 Then porta_tcp = CInt(args(1))
        If args.Length > 2 Then porta_seriale = CInt(args(2))

        Dim tcp As New TcpListener(IPAddress.Loopback, porta_tcp)
        Dim seriale As New TcpListener(IPAddress.Loopback, porta_seriale)
        tcp.Start()
        seriale.Start()
        Console.WriteLine("modbus: TCP on 127.0.0.1:" & porta_tcp & ", serial RTU/ASCII on 127.0.0.1:" & porta_seriale)

        Dim t As New Thread(Sub() Accetta(tcp, False))
        t.IsBackground = True
        t.Start()
        Accetta(seriale, True)
    End Sub

    ''' <summary>Accepts connections for ever, each served on its own thread.</summary>
    Private Sub Accetta(ByVal ascoltatore As TcpListener, ByVal seriale As Boolean)
        Do
            Dim client As TcpClient = ascoltatore.AcceptTcpClient()
            Dim t As Thread
            If seriale Then
                t = New Thread(Sub() ServiSeriale(client))
            Else
                t = New Thread(Sub() ServiTcp(client))
            End If
            t.IsBackground = True
            t.Start()
        Loop
    End Sub

    ' ---------------------------------------------------------------- Modbus TCP

    ''' <summary>Reads MBAP frames and answers each with the same transaction ID.</summary>
    Private Sub ServiTcp(ByVal client As TcpClient)
        Try
            Using client
                Dim flusso As NetworkStream = client.GetStream()
                Do
                    Dim intestazione(6) As Byte
                    If Not LeggiTutto(flusso, intestazione, 7) Then Exit Do
                    Dim lunghezza As Integer = intestazione(4) * 256 + intestazione(5)
                    If lunghezza < 2 OrElse lunghezza > 254 Then Exit Do
                    Dim pdu(lunghezza - 2) As Byte
                    If Not LeggiTutto(flusso, pdu, lunghezza - 1) Then Exit Do

                    Dim unita As Byte = intestazione(6)
                    If unita < 1 OrElse unita > 247 Then Continue Do
                    Dim risposta() As Byte = Elabora(unita, pdu)

                    Dim uscita(7 + risposta.Length - 1) As Byte
                    uscita(0) = intestazione(0)
                    uscita(1) = intestazione(1)
                    uscita(2) = 0
                    uscita(3) = 0
                    uscita(4) = CByte((risposta.Length + 1) >> 8)
                    uscita(5) = CByte((risposta.Length + 1) And &HFF)
                    uscita(6) = unita
                    Array.Copy(risposta, 0, uscita, 7, risposta.Length)
                    flusso.Write(uscita, 0, uscita.Length)
                Loop
            End Using
        Catch ex As Exception
            ' The client went away.
        End Try
    End Sub

    Private Function LeggiTutto(ByVal flusso As NetworkStream, ByVal buffer() As Byte, ByVal quanti As Integer) As Boolean
        Dim letti As Integer = 0
        Do While letti < quanti
            Dim n As Integer = flusso.Read(buffer, letti, quanti - letti)
            If n <= 0 Then Return False
            letti += n
        Loop
        Return True
    End Function

    ' ---------------------------------------------------------------- serial (RTU and ASCII)

    ''' <summary>
    ''' Collects the raw bytes of the serial link. A frame starting with ':' is ASCII and ends at
    ''' LF; any other is RTU, whose length follows from its function code (or, for an unknown
    ''' code, from a silence).
    ''' </summary>
    Private Sub ServiSeriale(ByVal client As TcpClient)
        Dim presa As Socket = client.Client
        Dim dati As New List(Of Byte)
        Dim blocchetto(1023) As Byte
        Try
            Do
                If presa.Poll(SILENZIO_MS * 1000, SelectMode.SelectRead) Then
                    Dim n As Integer = presa.Receive(blocchetto)
                    If n <= 0 Then Exit Do
                    For k As Integer = 0 To n - 1
                        dati.Add(blocchetto(k))
                    Next
                    EstraiTrame(presa, dati)
                ElseIf dati.Count > 0 Then
                    ' Silence: what is left is either an RTU frame of unknown function (answered if
                    ' its CRC is good) or a broken frame, dropped.
                    If dati(0) <> AscW(":"c) AndAlso dati.Count >= 4 Then
                        Dim trama() As Byte = dati.ToArray()
                        If CrcValido(trama, trama.Length) Then RispondiRtu(presa, trama, trama.Length)
                    End If
                    dati.Clear()
                End If
            Loop
        Catch ex As Exception
            ' The link went away.
        End Try
        client.Close()
    End Sub

    ''' <summary>Answers every whole frame at the front of dati and removes it.</summary>
    Private Sub EstraiTrame(ByVal presa As Socket, ByVal dati As List(Of Byte))
        Do While dati.Count > 0
            If dati(0) = AscW(":"c) Then
                Dim fine As Integer = dati.IndexOf(10)
                If fine < 0 Then
                    If dati.Count > 600 Then dati.Clear()
                    Exit Do
                End If
                Dim riga As String = Encoding.ASCII.GetString(dati.ToArray(), 0, fine + 1)
                dati.RemoveRange(0, fine + 1)
                RispondiAscii(presa, riga)
            Else
                Dim lunghezza As Integer = LunghezzaRtu(dati)
                ' -1: not enough bytes yet; 0: unknown function, left to the silence.
                If lunghezza <= 0 OrElse dati.Count < lunghezza Then Exit Do
                Dim trama() As Byte = dati.GetRange(0, lunghezza).ToArray()
                If CrcValido(trama, lunghezza) Then
                    dati.RemoveRange(0, lunghezza)
                    RispondiRtu(presa, trama, lunghezza)
                Else
                    ' Out of step: drop everything and wait for the next frame.
                    dati.Clear()
                End If
            End If
        Loop
    End Sub

    ''' <summary>
    ''' Length of the RTU request at the front of dati, CRC included, as the program's crea_comando
    ''' builds it; -1 while the bytes that tell it have not come, 0 for an unknown function.
    ''' </summary>
    Private Function LunghezzaRtu(ByVal dati As List(Of Byte)) As Integer
        If dati.Count < 2 Then Return -1
        Select Case dati(1)
            Case 1, 2, 3, 4, 5, 6
                Return 8
            Case 15, 16
                If dati.Count < 7 Then Return -1
                Return 9 + dati(6)
            Case 23
                If dati.Count < 11 Then Return -1
                Return 13 + dati(10)
            Case 20
                ' Sub-function 2 (read) carries no data, 4 (write) byte-count data bytes.
                If dati.Count < 7 Then Return -1
                If dati(2) = 4 Then Return 9 + dati(6)
                Return 9
            Case Else
                Return 0
        End Select
    End Function

    Private Sub RispondiRtu(ByVal presa As Socket, ByVal trama() As Byte, ByVal lunghezza As Integer)
        Dim unita As Byte = trama(0)
        If unita < 1 OrElse unita > 247 Then Exit Sub
        Dim pdu(lunghezza - 4) As Byte
        Array.Copy(trama, 1, pdu, 0, lunghezza - 3)
        Dim risposta() As Byte = Elabora(unita, pdu)

        Dim uscita(risposta.Length + 2) As Byte
        uscita(0) = unita
        Array.Copy(risposta, 0, uscita, 1, risposta.Length)
        Dim crc As Integer = Crc16(uscita, risposta.Length + 1)
        ' Low byte first.
        uscita(risposta.Length + 1) = CByte(crc And &HFF)
        uscita(risposta.Length + 2) = CByte(crc >> 8)
        presa.Send(uscita)
    End Sub

    ''' <summary>Answers one ASCII line ":" hex pairs, LRC, CR LF; the reply is upper-case hex.</summary>
    Private Sub RispondiAscii(ByVal presa As Socket, ByVal riga As String)
        Dim testo As String = riga.Substring(1).TrimEnd(ChrW(13), ChrW(10))
        If testo.Length < 6 OrElse testo.Length Mod 2 <> 0 Then Exit Sub
        Dim byte_trama(testo.Length \ 2 - 1) As Byte
        Try
            For k As Integer = 0 To byte_trama.Length - 1
                byte_trama(k) = Convert.ToByte(testo.Substring(k * 2, 2), 16)
            Next
        Catch ex As FormatException
            Exit Sub
        End Try

        ' The LRC makes the sum of all bytes, itself included, 0 modulo 256.
        Dim somma As Integer = 0
        For Each b As Byte In byte_trama
            somma += b
        Next
        If (somma And &HFF) <> 0 Then Exit Sub

        Dim unita As Byte = byte_trama(0)
        If unita < 1 OrElse unita > 247 Then Exit Sub
        Dim pdu(byte_trama.Length - 3) As Byte
        Array.Copy(byte_trama, 1, pdu, 0, byte_trama.Length - 2)
        Dim risposta() As Byte = Elabora(unita, pdu)

        Dim uscita As New StringBuilder(":")
        Dim totale As Integer = unita
        uscita.Append(unita.ToString("X2"))
        For Each b As Byte In risposta
            uscita.Append(b.ToString("X2"))
            totale += b
        Next
        uscita.Append(((256 - (totale And &HFF)) And &HFF).ToString("X2"))
        uscita.Append(vbCrLf)
        presa.Send(Encoding.ASCII.GetBytes(uscita.ToString()))
    End Sub

    ''' <summary>Modbus CRC-16 (start FFFF, polynomial A001) of the first quanti bytes.</summary>
    Private Function Crc16(ByVal dati() As Byte, ByVal quanti As Integer) As Integer
        Dim crc As Integer = &HFFFF
        For i As Integer = 0 To quanti - 1
            crc = crc Xor dati(i)
            For j As Integer = 1 To 8
                If (crc And 1) <> 0 Then
                    crc = (crc >> 1) Xor &HA001
                Else
                    crc >>= 1
                End If
            Next
        Next
        Return crc
    End Function

    Private Function CrcValido(ByVal trama() As Byte, ByVal lunghezza As Integer) As Boolean
        Dim crc As Integer = Crc16(trama, lunghezza - 2)
        Return trama(lunghezza - 2) = (crc And &HFF) AndAlso trama(lunghezza - 1) = (crc >> 8)
    End Function

    ' ---------------------------------------------------------------- the module itself

    ''' <summary>
    ''' Carries out one request PDU (function code and data) on the bank of unit and returns the
    ''' reply PDU, or an exception reply (function code + 0x80 and the exception code).
    ''' </summary>
    Private Function Elabora(ByVal unita As Byte, ByVal pdu() As Byte) As Byte()
        SyncLock blocco
            Dim banco As Banco = Nothing
            If Not banchi.TryGetValue(unita, banco) Then
                banco = New Banco()
                banchi(unita) = banco
            End If
            Return EseguiFunzione(banco, pdu)
        End SyncLock
    End Function

    Private Function EseguiFunzione(ByVal banco As Banco, ByVal pdu() As Byte) As Byte()
        Dim funzione As Byte = pdu(0)
        Select Case funzione
            Case 1, 2, 3, 4, 5, 6, 15, 16, 20, 23
            Case Else
                Return Eccezione(funzione, 1)
        End Select
        If pdu.Length < 5 Then Return Eccezione(funzione, 3)

        Dim inizio As Integer = Parola(pdu, 1)
        Dim quanti As Integer = Parola(pdu, 3)

        Select Case funzione
            Case 1, 2
                If quanti < 1 OrElse quanti > 2000 Then Return Eccezione(funzione, 3)
                If inizio + quanti > DIMENSIONE Then Return Eccezione(funzione, 2)
                Dim n_byte As Integer = (quanti + 7) \ 8
                Dim risposta(1 + n_byte) As Byte
                risposta(0) = funzione
                risposta(1) = CByte(n_byte)
                For k As Integer = 0 To quanti - 1
                    If banco.bit(inizio + k) Then risposta(2 + k \ 8) = risposta(2 + k \ 8) Or CByte(1 << (k Mod 8))
                Next
                Return risposta

            Case 3, 4
                If quanti < 1 OrElse quanti > 125 Then Return Eccezione(funzione, 3)
                If inizio + quanti > DIMENSIONE Then Return Eccezione(funzione, 2)
                Return LeggiRegistri(banco, funzione, inizio, quanti)

            Case 5
                If inizio >= DIMENSIONE Then Return Eccezione(funzione, 2)
                If quanti <> &HFF00 AndAlso quanti <> 0 Then Return Eccezione(funzione, 3)
                banco.bit(inizio) = (quanti = &HFF00)
                Return Eco(pdu)

            Case 6
                If inizio >= DIMENSIONE Then Return Eccezione(funzione, 2)
                banco.registri(inizio) = CUShort(quanti)
                Return Eco(pdu)

            Case 15
                If pdu.Length < 6 Then Return Eccezione(funzione, 3)
                Dim n_byte As Integer = pdu(5)
                If quanti < 1 OrElse quanti > 1968 OrElse n_byte <> (quanti + 7) \ 8 OrElse pdu.Length < 6 + n_byte Then Return Eccezione(funzione, 3)
                If inizio + quanti > DIMENSIONE Then Return Eccezione(funzione, 2)
                For k As Integer = 0 To quanti - 1
                    banco.bit(inizio + k) = (pdu(6 + k \ 8) And (1 << (k Mod 8))) <> 0
                Next
                Return Eco(pdu)

            Case 16
                If pdu.Length < 6 Then Return Eccezione(funzione, 3)
                Dim n_byte As Integer = pdu(5)
                If quanti < 1 OrElse quanti > 123 OrElse n_byte <> quanti * 2 OrElse pdu.Length < 6 + n_byte Then Return Eccezione(funzione, 3)
                If inizio + quanti > DIMENSIONE Then Return Eccezione(funzione, 2)
                For k As Integer = 0 To quanti - 1
                    banco.registri(inizio + k) = CUShort(Parola(pdu, 6 + k * 2))
                Next
                Return Eco(pdu)

            Case 23
                ' Read start and count, write start and count, byte count, data. The write is
                ' done first, then the read.
                If pdu.Length < 10 Then Return Eccezione(funzione, 3)
                Dim inizio_w As Integer = Parola(pdu, 5)
                Dim quanti_w As Integer = Parola(pdu, 7)
                Dim n_byte As Integer = pdu(9)
                If quanti < 1 OrElse quanti > 125 OrElse quanti_w < 1 OrElse quanti_w > 121 _
                    OrElse n_byte <> quanti_w * 2 OrElse pdu.Length < 10 + n_byte Then Return Eccezione(funzione, 3)
                If inizio + quanti > DIMENSIONE OrElse inizio_w + quanti_w > DIMENSIONE Then Return Eccezione(funzione, 2)
                For k As Integer = 0 To quanti_w - 1
                    banco.registri(inizio_w + k) = CUShort(Parola(pdu, 10 + k * 2))
                Next
                Return LeggiRegistri(banco, funzione, inizio, quanti)

            Case 20
                Return Eeprom(banco, pdu)
        End Select
        Return Eccezione(funzione, 1)
    End Function

    ''' <summary>
    ''' The program's function 20 (Module1.crea_comando): sub-function, then a 3-byte register
    ''' address (bytes 2, 3, 4), a byte count and, for a write, the data. Register a holds EEPROM
    ''' bytes 2a and 2a+1. A read (2) answers 20, byte count, data; a write (4) answers 20, 4.
    ''' </summary>
    Private Function Eeprom(ByVal banco As Banco, ByVal pdu() As Byte) As Byte()
        If pdu.Length < 6 Then Return Eccezione(20, 3)
        Dim sotto As Byte = pdu(1)
        Dim indirizzo As Integer = (CInt(pdu(2)) << 16) + (CInt(pdu(3)) << 8) + pdu(4)
        Dim n_byte As Integer = pdu(5)
        If (sotto <> 2 AndAlso sotto <> 4) OrElse n_byte < 1 Then Return Eccezione(20, 3)
        If indirizzo * 2 + n_byte > DIMENSIONE_EEPROM Then Return Eccezione(20, 2)

        If sotto = 2 Then
            Dim risposta(1 + n_byte) As Byte
            risposta(0) = 20
            risposta(1) = CByte(n_byte)
            Array.Copy(banco.eeprom, indirizzo * 2, risposta, 2, n_byte)
            Return risposta
        End If

        If pdu.Length < 6 + n_byte Then Return Eccezione(20, 3)
        Array.Copy(pdu, 6, banco.eeprom, indirizzo * 2, n_byte)
        Return New Byte() {20, 4}
    End Function

    Private Function LeggiRegistri(ByVal banco As Banco, ByVal funzione As Byte, ByVal inizio As Integer, ByVal quanti As Integer) As Byte()
        Dim risposta(1 + quanti * 2) As Byte
        risposta(0) = funzione
        risposta(1) = CByte(quanti * 2)
        For k As Integer = 0 To quanti - 1
            risposta(2 + k * 2) = CByte(banco.registri(inizio + k) >> 8)
            risposta(3 + k * 2) = CByte(banco.registri(inizio + k) And &HFF)
        Next
        Return risposta
    End Function

    ''' <summary>Function code and the four bytes after it (address and value or count).</summary>
    Private Function Eco(ByVal pdu() As Byte) As Byte()
        Dim risposta(4) As Byte
        Array.Copy(pdu, risposta, 5)
        Return risposta
    End Function

    Private Function Eccezione(ByVal funzione As Byte, ByVal codice As Byte) As Byte()
        Return New Byte() {CByte(funzione Or &H80), codice}
    End Function

    Private Function Parola(ByVal dati() As Byte, ByVal posizione As Integer) As Integer
        Return CInt(dati(posizione)) * 256 + dati(posizione + 1)
    End Function

End Module
