' Stands in for: nothing by itself. The shared part of the bench-instrument stand-ins (Calys.vb,
' Microcal.vb, Additel.vb, Multimetro.vb, Alimentatore.vb, SwitchBox.vb, Msc.vb): each one serves
' its serial line as TCP on 127.0.0.1:PORT, which socat links to a pty COMn, keeps what it was told
' in a table of keys and logs each change. On 127.0.0.1:CONTROLPORT (default PORT + 1000) the
' tests read and arrange that table with the text lines "GET key" and "SET key value".
'   mono Stubs.exe NAME [PORT] [CONTROLPORT]
Imports System.Collections.Generic
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module Strumento

    Private nome As String
    Private stato As New Dictionary(Of String, String)
    Private blocco As New Object

    ''' <summary>The value kept under chiave, "" when none.</summary>
    Public Function Leggi(ByVal chiave As String) As String
        SyncLock blocco
            Dim valore As String = Nothing
            If stato.TryGetValue(chiave, valore) Then Return valore
            Return ""
        End SyncLock
    End Function

    ''' <summary>Keeps valore under chiave and logs it.</summary>
    Public Sub Scrivi(ByVal chiave As String, ByVal valore As String)
        SyncLock blocco
            stato(chiave) = valore
        End SyncLock
        Console.WriteLine(nome & ": " & chiave & " = " & valore)
    End Sub

    ''' <summary>
    ''' Starts with the keys iniziali (key, value, key, value...), serves linea on every connection
    ''' to PORT and the control lines on CONTROLPORT; runs until the process is killed.
    ''' </summary>
    Public Sub Avvia(ByVal args() As String, ByVal porta_default As Integer, ByVal linea As Action(Of Stream), ByVal ParamArray iniziali() As String)
        CultureInfo.DefaultThreadCurrentCulture = CultureInfo.InvariantCulture
        Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
        nome = args(0).ToLowerInvariant()
        For i As Integer = 0 To iniziali.Length - 2 Step 2
            Scrivi(iniziali(i), iniziali(i + 1))
        Next
        Dim porta As Integer = If(args.Length > 1, CInt(args(1)), porta_default)
        Dim porta_controllo As Integer = If(args.Length > 2, CInt(args(2)), porta + 1000)
        Dim ascolto As New TcpListener(IPAddress.Loopback, porta)
        Dim controllo As New TcpListener(IPAddress.Loopback, porta_controllo)
        ascolto.Start()
        controllo.Start()
        Console.WriteLine(nome & ": line on 127.0.0.1:" & porta & ", control on 127.0.0.1:" & porta_controllo)
        Dim t As New Thread(Sub() Accetta(controllo, AddressOf ServiControllo))
        t.IsBackground = True
        t.Start()
        Accetta(ascolto, linea)
    End Sub

    Private Sub Accetta(ByVal ascolto As TcpListener, ByVal servi As Action(Of Stream))
        Do
            Dim client As TcpClient = ascolto.AcceptTcpClient()
            Dim t As New Thread(Sub()
                                    Try
                                        Using client
                                            servi(client.GetStream())
                                        End Using
                                    Catch ex As IOException
                                    End Try
                                End Sub)
            t.IsBackground = True
            t.Start()
        Loop
    End Sub

    ''' <summary>
    ''' Reads one text line ended by CR or LF, skipping empty ones; Nothing when the line closes.
    ''' </summary>
    Public Function LeggiRiga(ByVal s As Stream) As String
        Dim riga As New StringBuilder
        Do
            Dim b As Integer = s.ReadByte()
            If b < 0 Then Return Nothing
            If b = 10 OrElse b = 13 Then
                If riga.Length > 0 Then Return riga.ToString()
            Else
                riga.Append(ChrW(b))
            End If
        Loop
    End Function

    ''' <summary>Sends testo, one byte per character.</summary>
    Public Sub Rispondi(ByVal s As Stream, ByVal testo As String)
        Dim dati() As Byte = Encoding.GetEncoding(28591).GetBytes(testo)
        s.Write(dati, 0, dati.Length)
        s.Flush()
    End Sub

    ''' <summary>A number as the instruments write it: period, no grouping.</summary>
    Public Function Numero(ByVal testo As String) As Double
        Return Double.Parse(testo.Trim(), CultureInfo.InvariantCulture)
    End Function

    Private Sub ServiControllo(ByVal s As Stream)
        Do
            Dim riga As String = LeggiRiga(s)
            If riga Is Nothing Then Return
            Dim parti() As String = riga.Split(New Char() {" "c}, 3)
            If parti(0) = "GET" AndAlso parti.Length = 2 Then
                Rispondi(s, Leggi(parti(1)) & vbLf)
            ElseIf parti(0) = "SET" AndAlso parti.Length = 3 Then
                Scrivi(parti(1), parti(2))
                Rispondi(s, "OK" & vbLf)
            Else
                Rispondi(s, "ERR" & vbLf)
            End If
        Loop
    End Sub

End Module
