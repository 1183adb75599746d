''' <summary>
''' Builds, sends and checks Modbus requests over serial RTU, serial ASCII or TCP, and loads device
''' descriptions and default tables from XML files beside the executable, with embedded copies as
''' fallback. A request follows one path. inizializza sizes the comando buffers.
''' identifica_dispositivo or a caller fills address, function, start and count. crea_comando lays
''' out the bytes, adds a CRC, an LRC or an MBAP prefix and sets numero_bite to the reply length it
''' expects, and crea_messaggio turns the frame into display text and a raw string. seriale then
''' writes the serial frame (over TCP it only reads what invia_tcp sent), checks the reply and
''' leaves it in dati_ricevuti with the address at index 0, where readers such as leggi_in_3011
''' decode it. Everything passes through module-level fields and the forms these routines update, so
''' the call order matters; helper functions for hex, binary and IEEE-754 floats also return through
''' shared fields such as Risultato and the valore_*_bite bytes.
''' </summary>
Module Module1

    ''' <summary>
    ''' Raw text of the XML fields read by Leggi_file. Index 0 holds the matched product code, or ""
    ''' after a non-matching one, and indexes 1 to 19 hold each field's text before it is converted
    ''' into dispositivo.
    ''' </summary>
    Public codice_prod(30) As String
    ''' <summary>
    ''' Reply bytes of the last exchange as decimal strings: slave address at index 0, function code
    ''' at 1 and, for reads, byte count at 2 and data from 3. seriale first resets all 151 entries
    ''' to "0", so positions a reply did not reach read as 0 through Val. In ASCII mode each hex
    ''' pair is stored as its decimal value, so "F5" becomes "245".
    ''' </summary>
    Public dati_ricevuti(150) As String
    ''' <summary>
    ''' Description of the selected device. disp must hold the product code before Leggi_file or
    ''' Leggi_dati_3019_10019 run, because both look up their XML block by it. Fields absent from
    ''' the matching block keep the values they had before.
    ''' </summary>
    Public dispositivo As parametri
    Public time_serial As Double
    ''' <summary>
    ''' collaudo makes Leggi_file also read the voltage and consumption limits and lets seriale
    ''' raise errore_collaudo_comm. evento_scalatura makes identifica_dispositivo aim at the
    ''' register window starting at 30 instead of the whole register map.
    ''' </summary>
    Public evento_scalatura, collaudo As Boolean
    Public cliente As String
    Public controllo As Boolean
    Public controllo_uscita As Boolean
    ''' <summary>
    ''' Milliseconds seriale waits after each exchange. In TCP mode, values below 5 get an extra 5
    ''' ms pause before the reply is printed.
    ''' </summary>
    Public tempo_poll As Short
    ''' <summary>
    ''' Cleared at the start of every seriale call and set by several of its error branches, but
    ''' only while collaudo is True.
    ''' </summary>
    Public errore_collaudo_comm As Boolean
    ''' <summary>
    ''' Set by seriale in RTU mode when the first reply byte is not the requested slave address;
    ''' cleared at the start of each RTU exchange.
    ''' </summary>
    Public errore_parita As Boolean
    ''' <summary>
    ''' Raw Modbus TCP reply as read by ricevi_tcp. Bytes 0-6 are the MBAP header (transaction,
    ''' protocol, length, unit id), byte 7 is the function code and byte 8 the byte count or
    ''' exception code. seriale zeroes it before and after each TCP exchange, so a 0 at index 7
    ''' means no reply arrived.
    ''' </summary>
    Public messaggio_Buffer(150) As Byte
    ''' <summary>
    ''' Signed 16-bit values that leggi_in_3011 decodes from registers 17 to 20 of its read; raw
    ''' words of 32768 or more are shifted down by 65536.
    ''' </summary>
    Public valore_pup_3011_outan_0 As Double
    Public valore_pup_3011_outan_1 As Double
    Public valore_safe_3011_outan_0 As Double
    Public valore_safe_3011_outan_1 As Double
    ''' <summary>
    ''' 32-bit counters built by leggi_in_3011 from two registers each, low word first.
    ''' contatore3_3011 is only filled for one product code and otherwise keeps its old value.
    ''' </summary>
    Public contatore0_3011 As Int64
    Public contatore1_3011 As Int64
    Public contatore2_3011 As Int64
    Public contatore3_3011 As Int64
    ''' <summary>
    ''' 16-bit values from registers 1 to 4 of the leggi_in_3011 read; frequenza3_3011 is only
    ''' written for one product code.
    ''' </summary>
    Public frequenza0_3011 As Int64
    Public frequenza1_3011 As Int64
    Public frequenza2_3011 As Int64
    Public frequenza3_3011 As Int64
    ''' <summary>
    ''' Register 0 of the leggi_in_3011 read, high byte first.
    ''' </summary>
    Public reset_cont_3011 As Short

    Public cliente_selezionato As String

    Public valore_random_calys As Double

    ''' <summary>
    ''' Result of Calcola_byte_float_32, kept here as well as returned.
    ''' </summary>
    Public valore_float As Single
    Public FRW_3014, fine_scelta, stato_alim, esito_contr_tar As Boolean
    ''' <summary>
    ''' Output of Calcola_float_byte: the four bytes of an IEEE-754 single.
    ''' valore_esponente_segno_bite holds the sign and upper exponent bits and
    ''' valore_mantissa_low_bite the lowest fraction bits.
    ''' </summary>
    Public valore_mantissa_low_bite, valore_mantissa_high_bite, valore_mantissa_medio_bite, valore_esponente_segno_bite As Byte
    ''' <summary>
    ''' Result of Calcola_byte_float, rounded to four decimals.
    ''' </summary>
    Public valore_float1 As Double

    ''' <summary>
    ''' Output of Conv_int_byte: a 24-bit value split into high, middle and low bytes.
    ''' </summary>
    Public valore_low_bite As Byte
    Public valore_high_bite As Byte
    Public valore_medio_bite As Byte

    Public controllo_flt_3025 As Single

    ''' <summary>
    ''' Seconds since midnight at which the current request was sent. seriale sets it for serial
    ''' links and invia_tcp for TCP; the end of seriale subtracts it from the clock to show the
    ''' round-trip time.
    ''' </summary>
    Public tempo_messaggio As Double = 0

    ''' <summary>
    ''' The single request/response frame shared by all builders and parsers. crea_comando writes
    ''' it, crea_messaggio formats it and seriale overwrites its byte buffers with the reply.
    ''' Building a second request before the first reply is read replaces the frame, its expected
    ''' length and its function code.
    ''' </summary>
    Public comando As comandi

    ''' <summary>
    ''' tipo(1) and tipo(0) receive the high and low bytes of register 13 of the leggi_in_3011 read.
    ''' </summary>
    Public tipo(4), tipo2(4) As Byte
    Public lfw As Integer = 0


    ''' <summary>
    ''' Shared output of dectohex and dectobin, overwritten by each call. dectohex with a digit
    ''' count other than 2 or 4 returns whatever this already held.
    ''' </summary>
    Public Risultato As String
    ''' <summary>
    ''' Scratch outputs of assegna_h (uscita) and assegna_D (uscita_d). dectohex and hextodec read
    ''' these fields instead of the functions' return values.
    ''' </summary>
    Private uscita As String
    Private entrata, uscita_d As Byte
    ''' <summary>
    ''' Running total and result of hextodec. As a Short it cannot hold four-digit hex values from
    ''' 8000 upward.
    ''' </summary>
    Public valore_decimale As Short

    ''' <summary>
    ''' Hex text of the last reply, built by seriale. After a serial exchange an empty string makes
    ''' seriale only restore the address box instead of showing a reply.
    ''' </summary>
    Public ricevi_messaggio As String

    ''' <summary>
    ''' Set to True by the error paths when a stop-on-error box is ticked and an exchange fails, and
    ''' by invia_tcp when it cannot connect.
    ''' </summary>
    Public stop_misura As Boolean
    ''' <summary>
    ''' Format string chosen by formattazione. A type code it does not list leaves the previous
    ''' value in place.
    ''' </summary>
    Public formato As String
    Public comopen3 As Byte

    ''' <summary>
    ''' Target of the Modbus TCP connection, used by ricevi_tcp and invia_tcp whenever the socket is
    ''' not connected.
    ''' </summary>
    Public indirizzo_ip As String
    Public porta_ip As Integer

    Public ar As IAsyncResult
    ''' <summary>
    ''' One connection shared by invia_tcp (send) and ricevi_tcp (receive); either one connects it
    ''' on demand.
    ''' </summary>
    Public tcpClient As New System.Net.Sockets.TcpClient

    Public impostazione(8) As Integer

    ''' <summary>
    ''' Counters shown on Form1: TCP requests sent and TCP replies that timed out, were missing or
    ''' were exception replies.
    ''' </summary>
    Public numero_messaggi_tcp, numero_errori_tcp As Double

    Public valori_default_3019_calys_rlow100(8), valori_default_3019_calys_rlow500(8), valori_default_3019_calys_rhi1000(8), valori_default_3019_calys_rhi2000(8), _
    valori_default_3019_mcal_rlow100(8), valori_default_3019_mcal_rlow500(8), valori_default_3019_mcal_rhi1000(8), valori_default_3019_mcal_rhi2000(8), _
    valori_default_10019_calys_rlow100(8), valori_default_10019_calys_rlow300(8), valori_default_10019_calys_rhi1000(8), valori_default_10019_calys_rhi2000(8), _
    valori_default_10019_mcal_rlow100(8), valori_default_10019_mcal_rlow300(8), valori_default_10019_mcal_rhi1000(8), valori_default_10019_mcal_rhi2000(8) As Single

    ''' <summary>
    ''' lingua_i, lingua_e and lingua_f pick the message language and are tested in that order.
    ''' device_send and terminale_send say which window issued the request, so its controls can be
    ''' restored on error. problema reports the last checksum or function-code check. abilita_tcp
    ''' switches crea_comando, crea_messaggio and seriale from serial framing to Modbus TCP.
    ''' </summary>
    Public lingua_i, lingua_e, lingua_f, problema, device_send, terminale_send, abilita_tcp As Boolean
    Public address_comando As Int32

    ''' <summary>
    ''' One Modbus frame. vettore_crc holds the RTU frame, or the whole TCP frame, and later the RTU
    ''' reply; vettore_lrc holds the ASCII frame and its reply. lung_buff counts the frame bytes
    ''' before the checksum (for TCP, the bytes after the 6-byte MBAP prefix), and numero_bite
    ''' counts the reply bytes seriale waits for.
    ''' </summary>
    Structure comandi

        Dim indirizzo_ter As Byte
        Dim funzion_ter As Byte
        ''' <summary>
        ''' Address and count fields each hold one byte of a 16-bit value, high and low. A start of
        ''' 1203 is stored as hi 4, lo 179. For functions 5 and 6 the n_reg pair carries the value
        ''' written rather than a count.
        ''' </summary>
        Dim start_low_ter As Int32
        Dim start_hi_ter As Int32
        Dim n_reg_low_ter As Int32
        Dim n_reg_hi_ter As Int32
        ''' <summary>
        ''' Write start and count for function 23, placed after the read start and count at frame
        ''' bytes 6 to 9.
        ''' </summary>
        Dim start_low_ter_w23 As Int32
        Dim start_hi_ter_w23 As Int32
        Dim n_reg_low_ter_w23 As Int32
        Dim n_reg_hi_ter_w23 As Int32
        ''' <summary>
        ''' Number of payload bytes taken from bite_val for functions 15, 16 and 23 and for layout 4
        ''' of function 20. It cannot exceed the 33 entries inizializza allocates.
        ''' </summary>
        Dim byte_count_ter As Int32
        Dim bite_val() As Int32
        ''' <summary>
        ''' calcola_crc stores the CRC's high byte in crc1 and its low byte in crc2; crea_messaggio
        ''' puts crc2 on the wire first.
        ''' </summary>
        Dim crc1 As Int32
        Dim crc2 As Int32
        Dim lrc As Int32
        ''' <summary>
        ''' messaggio is the spaced hex text for the query box. messaggio_rtu is the raw frame with
        ''' one character per byte, and messaggio_asci is the colon-prefixed hex line ending in CR
        ''' LF.
        ''' </summary>
        Dim messaggio As String
        Dim messaggio_rtu As String
        Dim messaggio_asci As String
        ''' <summary>
        ''' Reply length expected by seriale and ricevi_tcp. Over TCP it is two more than the real
        ''' frame, because ricevi_tcp reads numero_bite - 2 bytes.
        ''' </summary>
        Dim numero_bite As Int16
        Dim lung_buff As Byte
        Dim vettore_crc() As Byte
        Dim vettore_lrc() As Byte
        ''' <summary>
        ''' Mode flags set outside this module and not cleared by inizializza. Each routine tests
        ''' rtu and asci separately.
        ''' </summary>
        Dim rtu As Boolean
        Dim asci As Boolean

    End Structure

    ''' <summary>
    ''' Device description loaded from prodotti.xml by Leggi_file. The limits voltmin to consumovmax
    ''' are only loaded while collaudo is True.
    ''' </summary>
    Structure parametri

        Dim contatori As Boolean
        Dim disp As String
        Dim n_analog_i As Byte
        Dim n_analog_o As Byte
        Dim n_dig_i As Byte
        Dim n_dig_o As Byte
        Dim reg_input_an As Int16
        Dim reg_output_an As Int16
        Dim reg_input_dig As Int16
        Dim reg_output_dig As Int16
        Dim reg_tot As Int16
        Dim scalatura As Boolean
        Dim cjc As Boolean
        ''' <summary>
        ''' Lines of the &lt;tipo&gt; element split on CR LF. Entries from index 1 have leading
        ''' blanks removed; index 0 is the text before the first line break, left untrimmed.
        ''' </summary>
        Dim tipo_input() As String
        Dim descrizione As String
        Dim voltmin As Int32
        Dim voltmax As Int32
        Dim consumov24 As Int32
        Dim consumovmin As Int32
        Dim consumovmax As Int32

    End Structure

    ''' <summary>
    ''' Fills dispositivo from the &lt;codice&gt; block whose text equals dispositivo.disp. The
    ''' reader streams through the document: when a &lt;codice&gt; matches, codice_prod(0) keeps the
    ''' code and later elements are taken by name until the next &lt;codice&gt;. That next
    ''' &lt;codice&gt; clears codice_prod(0) and ends the loop once a match has been seen. Numeric
    ''' text goes through Val, so non-numeric text becomes 0.
    ''' </summary>
    Public Sub Leggi_file()

        Dim dirpath As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)

        Dim path_prod As String = dirpath & "\" & "prodotti.xml"

        Dim reader As Xml.XmlTextReader
        ' The file beside the executable takes precedence; the table compiled into the resources
        ' is only read when that file is missing.
        If Not System.IO.File.Exists(path_prod) Then
            reader = New Xml.XmlTextReader(New IO.StringReader(My.Resources.prodotti))
        Else
            reader = New Xml.XmlTextReader(path_prod)
        End If
        ' With no resolver, external DTDs and entities are not fetched while parsing.
        reader.XmlResolver = Nothing

        ' Becomes True at the matching <codice>, which arms the early exit below.
        Dim trovato_p As Boolean = False

        While reader.Read()
            ' Once the device's block has been seen, the next non-matching <codice> resets
            ' codice_prod(0) to "", so the following pass stops here instead of scanning the rest
            ' of the file.
            If codice_prod(0) <> dispositivo.disp Then
                If trovato_p Then
                    Exit While
                End If
            End If
            If reader.MoveToContent() = Xml.XmlNodeType.Element And reader.Name = "codice" Then
                codice_prod(0) = reader.ReadString()
                If codice_prod(0) <> dispositivo.disp Then
                    codice_prod(0) = ""
                    Continue While
                Else
                    trovato_p = True
                End If
            End If

            ' Fields are only taken while the current block belongs to the selected device;
            ' elements of other blocks are passed over.
            If codice_prod(0) = dispositivo.disp Then
                If reader.MoveToContent() = Xml.XmlNodeType.Element AndAlso reader.Name = "in_analog" Then
                    codice_prod(1) = reader.ReadString()
                    ' Val yields a Double that is narrowed into the Byte field, so a count above
                    ' 255 in the file raises an overflow.
                    dispositivo.n_analog_i = Val(codice_prod(1))
                End If
                If reader.MoveToContent() = Xml.XmlNodeType.Element AndAlso reader.Name = "out_analog" Then
                    codice_prod(2) = reader.ReadString()
                    dispositivo.n_analog_o = Val(codice_prod(2))
                End If

                If reader.MoveToContent() = Xml.XmlNodeType.Element AndAlso reader.Name = "in_digital" Then
                    codice_prod(3) = reader.ReadString()
                    dispositivo.n_dig_i = Val(codice_prod(3))
                End If
                If reader.MoveToContent() = Xml.XmlNodeType.Element AndAlso reader.Name = "out_digital" Then
                    codice_prod(4) = reader.ReadString()
                    dispositivo.n_dig_o = Val(codice_prod(4))
                End If

                If reader.MoveToContent() = Xml.XmlNodeType.Element AndAlso reader.Name = "reg_tot" Then
                    codice_prod(5) = reader.ReadString()
                    dispositivo.reg_tot = Val(codice_prod(5))
                End If

                If reader.MoveToContent() = Xml.XmlNodeType.Element AndAlso reader.Name = "reg_ai" Then
                    codice_prod(6) = reader.ReadString()
                    dispositivo.reg_input_an = Val(codice_prod(6))
                End If
                If reader.MoveToContent() = Xml.XmlNodeType.Element AndAlso reader.Name = "reg_ao" Then
                    codice_prod(7) = reader.ReadString()
                    dispositivo.reg_output_an = Val(codice_prod(7))
                End If

                If reader.MoveToContent() = Xml.XmlNodeType.Element AndAlso reader.Name = "reg_di" Then
                    codice_prod(8) = reader.ReadString()
                    dispositivo.reg_input_dig = Val(codice_prod(8))
                End If
                If reader.MoveToContent() = Xml.XmlNodeType.Element AndAlso reader.Name = "reg_do" Then
                    codice_prod(9) = reader.ReadString()
                    dispositivo.reg_output_dig = Val(codice_prod(9))
                End If
                If reader.MoveToContent() = Xml.XmlNodeType.Element AndAlso reader.Name = "scale" Then
                    codice_prod(10) = reader.ReadString()
                    ' Only the exact texts "ON" and "OFF" change the flag. Any other text,
                    ' including lower case, leaves the value loaded earlier; cjc and contatori
                    ' below follow the same rule.
                    If codice_prod(10) = "OFF" Then
                        dispositivo.scalatura = False
                    End If
                    If codice_prod(10) = "ON" Then
                        dispositivo.scalatura = True
                    End If

                End If
                If reader.MoveToContent() = Xml.XmlNodeType.Element AndAlso reader.Name = "tipo" Then
                    codice_prod(11) = reader.ReadString()
                    Dim c As Byte = 0
                    ' Each line of the element becomes one input type, so the line order in the
                    ' file is the index order in tipo_input.
                    dispositivo.tipo_input = Split(codice_prod(11), vbCrLf)

                    For c = 1 To UBound(dispositivo.tipo_input)
                        dispositivo.tipo_input(c) = LTrim(dispositivo.tipo_input(c))
                    Next

                End If
                If reader.MoveToContent() = Xml.XmlNodeType.Element AndAlso reader.Name = "cjc" Then
                    codice_prod(12) = reader.ReadString()
                    If codice_prod(12) = "OFF" Then
                        dispositivo.cjc = False
                    End If
                    If codice_prod(12) = "ON" Then
                        dispositivo.cjc = True
                    End If

                End If
                If reader.MoveToContent() = Xml.XmlNodeType.Element AndAlso reader.Name = "descr" Then
                    codice_prod(13) = reader.ReadString()
                    dispositivo.descrizione = codice_prod(13).ToString
                End If

                If reader.MoveToContent() = Xml.XmlNodeType.Element AndAlso reader.Name = "contatori" Then
                    codice_prod(14) = reader.ReadString()

                    If codice_prod(14) = "OFF" Then
                        dispositivo.contatori = False
                    End If
                    If codice_prod(14) = "ON" Then
                        dispositivo.contatori = True
                    End If
                End If

                ' Test limits are read only when collaudo is set. Otherwise those elements are
                ' skipped and the fields keep their earlier values.
                If collaudo Then
                    If reader.MoveToContent() = Xml.XmlNodeType.Element AndAlso reader.Name = "voltmin" Then
                        codice_prod(15) = reader.ReadString()
                        dispositivo.voltmin = Val(codice_prod(15))
                    End If

                    If reader.MoveToContent() = Xml.XmlNodeType.Element AndAlso reader.Name = "voltmax" Then
                        codice_prod(16) = reader.ReadString()
                        dispositivo.voltmax = Val(codice_prod(16))
                    End If

                    If reader.MoveToContent() = Xml.XmlNodeType.Element AndAlso reader.Name = "consumov24" Then
                        codice_prod(17) = reader.ReadString()
                        dispositivo.consumov24 = Val(codice_prod(17))

                    End If

                    If reader.MoveToContent() = Xml.XmlNodeType.Element AndAlso reader.Name = "consumovmin" Then
                        codice_prod(18) = reader.ReadString()
                        dispositivo.consumovmin = Val(codice_prod(18))
                    End If
                    If reader.MoveToContent() = Xml.XmlNodeType.Element AndAlso reader.Name = "consumovmax" Then
                        codice_prod(19) = reader.ReadString()

                        dispositivo.consumovmax = Val(codice_prod(19))
                    End If
                End If

            End If

        End While

    End Sub

    Public Sub Leggi_dati_3019_10019()

        Dim comp_disp As String = ""
        Dim dirpath2 As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)

        Dim path_prod As String = dirpath2 & "\" & "default_dati_3019.xml"
        Dim val_cod() As String
        Dim reader As Xml.XmlTextReader
        If Not System.IO.File.Exists(path_prod) Then
            reader = New Xml.XmlTextReader(New IO.StringReader(My.Resources.default_dati_3019))
        Else
            reader = New Xml.XmlTextReader(path_prod)
        End If
        reader.XmlResolver = Nothing
        Dim trovato_p As Boolean = False

        While reader.Read()
            ' comp_disp plays the role codice_prod(0) has in Leggi_file. It holds the matched code
            ' and is reset to "" by the next non-matching <codice>, which ends the scan.
            If comp_disp <> dispositivo.disp Then
                If trovato_p Then
                    Exit While
                End If
            End If
            If reader.MoveToContent() = Xml.XmlNodeType.Element And reader.Name = "codice" Then
                comp_disp = reader.ReadString()
                If comp_disp <> dispositivo.disp Then
                    comp_disp = ""
                    Continue While
                Else
                    trovato_p = True
                End If
            End If

            If comp_disp = dispositivo.disp Then

                If reader.MoveToContent() = Xml.XmlNodeType.Element AndAlso reader.Name = "valori_mcal200_rlow100" Then
                    Dim codice3 As String
                    codice3 = reader.ReadString()

                    Dim c As Byte = 0
                    ' Example: the text "CR LF 1.5 CR LF 2 ..." splits into "", " 1.5", " 2", and
                    ' so on. The loop skips entry 0, trims the rest and stores Val("1.5") at index
                    ' 0 and Val("2") at index 1.
                    val_cod = Split(codice3, vbCrLf)
                    For c = 1 To UBound(val_cod)
                        val_cod(c) = LTrim(val_cod(c))
                        ' c starts at 1, so this test only drops lines past the eighth and keeps
                        ' index 8 of each table out of reach.
                        If c > 0 And c <= 8 Then
                            If dispositivo.disp = "DAT3019" Then valori_default_3019_mcal_rlow100(c - 1) = Val(val_cod(c))
                            If dispositivo.disp = "DAT10019" Then valori_default_10019_mcal_rlow100(c - 1) = Val(val_cod(c))
                        End If

                    Next
                End If
                If reader.MoveToContent() = Xml.XmlNodeType.Element AndAlso reader.Name = "valori_mcal200_rlow500" Then
                    Dim codice4 As String
                    codice4 = reader.ReadString()

                    Dim c As Byte = 0
                    val_cod = Split(codice4, vbCrLf)
                    For c = 1 To UBound(val_cod)
                        val_cod(c) = LTrim(val_cod(c))

                        If c > 0 And c <= 8 Then

                            If dispositivo.disp = "DAT3019" Then valori_default_3019_mcal_rlow500(c - 1) = Val(val_cod(c))
                            If dispositivo.disp = "DAT10019" Then valori_default_10019_mcal_rlow300(c - 1) = Val(val_cod(c))
                        End If

                    Next
                End If

                If reader.MoveToContent() = Xml.XmlNodeType.Element AndAlso reader.Name = "valori_calys_rlow100" Then
                    Dim codice1 As String
                    codice1 = reader.ReadString()
                    Dim c As Byte = 0
                    val_cod = Split(codice1, vbCrLf)
                    For c = 1 To UBound(val_cod)
                        val_cod(c) = LTrim(val_cod(c))
                        If c > 0 And c <= 8 Then
                            If dispositivo.disp = "DAT3019" Then valori_default_3019_calys_rlow100(c - 1) = Val(val_cod(c))
                            If dispositivo.disp = "DAT10019" Then valori_default_10019_calys_rlow100(c - 1) = Val(val_cod(c))
                        End If

                    Next

                End If

                If reader.MoveToContent() = Xml.XmlNodeType.Element AndAlso reader.Name = "valori_calys_rlow500" Then
                    Dim codice2 As String
                    codice2 = reader.ReadString()

                    Dim c As Byte = 0
                    val_cod = Split(codice2, vbCrLf)
                    For c = 1 To UBound(val_cod)
                        val_cod(c) = LTrim(val_cod(c))
                        If c > 0 And c <= 8 Then
                            If dispositivo.disp = "DAT3019" Then valori_default_3019_calys_rlow500(c - 1) = Val(val_cod(c))
                            If dispositivo.disp = "DAT10019" Then valori_default_10019_calys_rlow300(c - 1) = Val(val_cod(c))
                        End If

                    Next

                End If


                If reader.MoveToContent() = Xml.XmlNodeType.Element AndAlso reader.Name = "valori_mcal200_rhi1000" Then
                    Dim codice2 As String
                    codice2 = reader.ReadString()

                    Dim c As Byte = 0
                    val_cod = Split(codice2, vbCrLf)
                    For c = 1 To UBound(val_cod)
                        val_cod(c) = LTrim(val_cod(c))
                        If c > 0 And c <= 8 Then
                            If dispositivo.disp = "DAT3019" Then valori_default_3019_mcal_rhi1000(c - 1) = Val(val_cod(c))
                            If dispositivo.disp = "DAT10019" Then valori_default_10019_mcal_rhi1000(c - 1) = Val(val_cod(c))
                        End If

                    Next
                End If

                If reader.MoveToContent() = Xml.XmlNodeType.Element AndAlso reader.Name = "valori_mcal200_rhi2000" Then
                    Dim codice2 As String
                    codice2 = reader.ReadString()

                    Dim c As Byte = 0
                    val_cod = Split(codice2, vbCrLf)
                    For c = 1 To UBound(val_cod)
                        val_cod(c) = LTrim(val_cod(c))
                        If c > 0 And c <= 8 Then
                            If dispositivo.disp = "DAT3019" Then valori_default_3019_mcal_rhi2000(c - 1) = Val(val_cod(c))
                            If dispositivo.disp = "DAT10019" Then valori_default_10019_mcal_rhi2000(c - 1) = Val(val_cod(c))
                        End If

                    Next
                End If


                If reader.MoveToContent() = Xml.XmlNodeType.Element AndAlso reader.Name = "valori_calys_rhi1000" Then
                    Dim codice3 As String
                    codice3 = reader.ReadString()

                    Dim c As Byte = 0
                    val_cod = Split(codice3, vbCrLf)
                    For c = 1 To UBound(val_cod)
                        val_cod(c) = LTrim(val_cod(c))
                        If c > 0 And c <= 8 Then
                            If dispositivo.disp = "DAT3019" Then valori_default_3019_calys_rhi1000(c - 1) = Val(val_cod(c))
                            If dispositivo.disp = "DAT10019" Then valori_default_10019_calys_rhi1000(c - 1) = Val(val_cod(c))
                        End If

                    Next
                End If

                If reader.MoveToContent() = Xml.XmlNodeType.Element AndAlso reader.Name = "valori_calys_rhi2000" Then
                    Dim codice4 As String
                    codice4 = reader.ReadString()

                    Dim c As Byte = 0
                    val_cod = Split(codice4, vbCrLf)
                    For c = 1 To UBound(val_cod)
                        val_cod(c) = LTrim(val_cod(c))
                        If c > 0 And c <= 8 Then
                            If dispositivo.disp = "DAT3019" Then valori_default_3019_calys_rhi2000(c - 1) = Val(val_cod(c))
                            If dispositivo.disp = "DAT10019" Then valori_default_10019_calys_rhi2000(c - 1) = Val(val_cod(c))

                        End If

                    Next
                End If

            End If
        End While

    End Sub

    ''' <summary>
    ''' Fills Form1.porta with serial port names plus a final "TCP-IP" entry and selects the first
    ''' item. With Introduzione.Chk_porte unchecked, when the system port list cannot be read, or
    ''' when no listed port can be opened, it falls back to a fixed list from COM1 to COM256.
    ''' Otherwise each reported port is opened and closed once as a probe, and only positions whose
    ''' probe succeeds get an entry, labelled from the numerically sorted port numbers.
    ''' </summary>
    Public Sub trova_porta()

        Dim com_open_vet() As String

        Dim messaggio_porte As String

        Dim elenco_ports(256) As Double
        Dim con_port As Integer

        ' Unchecked box: detection is skipped and every name from COM1 to COM256 is offered, then
        ' TCP-IP.
        If Introduzione.Chk_porte.Checked = False Then

            If lingua_i Then
                MsgBox("Attenzione: verrà caricata una lista generica di porte; collegare una Porta Com libera o chiudere il software che sta usando la porta, poi cliccare il pulsante Aggiorna Lista Porte COM", MsgBoxStyle.Critical)
            ElseIf lingua_e Then
                MsgBox("Warning: it will be loaded a generic list of COM port; connect an active com port or close the software using the port, then click the button Refresh COM", MsgBoxStyle.Critical)
            ElseIf lingua_f Then
                MsgBox("Attention: il sera chargé une liste générique de port COM; connectez un port com actif ou fermez le logiciel à l'aide du port, puis cliquez sur le bouton Rafraîchir COM port", MsgBoxStyle.Critical)
            End If


            For con_port = 1 To 256
                Form1.porta.Items.Add("COM" & con_port)
            Next
            Form1.porta.Enabled = True
            Form1.Apri_porta.Enabled = True
            Form1.porta.Items.Add("TCP-IP")
            Form1.porta.SelectedIndex = 0
            Exit Sub
        End If

        Dim con As Integer

        Try

            ' GetPortNames throws when the system port list cannot be queried; the Catch then
            ' builds the generic list and returns.
            com_open_vet = IO.Ports.SerialPort.GetPortNames()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.YesNoCancel)

            For con_port = 1 To 256
                Form1.porta.Items.Add("COM" & con_port)
            Next

            Form1.porta.Items.Add("TCP-IP")
            Form1.porta.SelectedIndex = 0
            Form1.porta.Enabled = True
            Form1.Apri_porta.Enabled = True
            Exit Sub


        End Try


        If com_open_vet.Length > 0 Then

            For con = 0 To UBound(com_open_vet)

                ' Remove(0, 3) drops the "COM" prefix and Val keeps the number, so "COM12" gives
                ' 12.
                messaggio_porte = com_open_vet(con).Remove(0, 3)

                elenco_ports(con) = Val(messaggio_porte)

            Next

            ' Only the first Length slots are sorted, so the unused zeros in the 257-slot array do
            ' not move to the front. COM10 and COM3 sort to 3 and 10.
            Array.Sort(elenco_ports, 0, com_open_vet.Length)

            ' Each port is opened and closed at once as a probe. A busy or missing port throws,
            ' its message is shown, and no entry is added for that position.
            For con = 0 To UBound(com_open_vet)
                Form1.SerialPort1.PortName = com_open_vet(con).ToString

                If Not Form1.SerialPort1.IsOpen() Then
                    Try
                        Form1.SerialPort1.Open()
                    Catch ex As Exception
                        MsgBox(ex.Message)
                        Continue For
                    End Try
                    Form1.SerialPort1.Close()
                End If

                Form1.porta.Items.Add("COM" & elenco_ports(con))

            Next

            ' SelectedIndex = 0 throws when no probe succeeded and the list is empty. The jump to
            ' label 1 then shows the warning and loads the generic list.
            Try
                Form1.porta.SelectedIndex = 0
            Catch ex As Exception
                GoTo 1
            End Try

        Else
1:
            If lingua_i Then
                MsgBox("Porta com non disponibile o in uso; verrà caricata una lista generica di porte; collegare una Porta Com libera o chiudere il software che sta usando la porta, poi cliccare il pulsante Aggiorna Lista Porte COM", MsgBoxStyle.Critical)
            ElseIf lingua_e Then
                MsgBox("Com Port Not available or used; it will be loaded a generic list of COM port; connect an active com port or close the software using the port, then click the button Refresh COM", MsgBoxStyle.Critical)
            ElseIf lingua_f Then
                MsgBox("Port Com Non disponible ou utilisé; il sera chargé une liste générique de port COM; connectez un port com actif ou fermez le logiciel à l'aide du port, puis cliquez sur le bouton Rafraîchir COM port", MsgBoxStyle.Critical)
            End If

            For con_port = 1 To 256
                Form1.porta.Items.Add("COM" & con_port)
            Next
            Form1.porta.Enabled = True
            Form1.Apri_porta.Enabled = True

        End If

        ' Both the detected and the generic paths end here, so TCP-IP is the last item and the
        ' first item is selected.
        Form1.porta.Items.Add("TCP-IP")
        Form1.porta.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Turns the bytes laid out by crea_comando into comando.messaggio, the spaced hex shown in the
    ''' query box, and into the wire form: messaggio_rtu (one character per byte) for RTU and TCP,
    ''' or messaggio_asci for ASCII. The RTU and ASCII branches append the checksum already stored
    ''' by calcola_crc or calcola_lrc, so that call must come first. cal_crc is scratch text with 43
    ''' slots, which bounds lung_buff + 2 at 42.
    ''' </summary>
    Public Sub crea_messaggio()
        Dim k As Int32
        Dim cal_crc(42) As String
        For k = 0 To 39
            cal_crc(k) = ""
        Next

        If comando.rtu Then
            With comando
                .messaggio = ""

                If abilita_tcp = False Then

                    ' Serial RTU: positions 0 to lung_buff - 1 are frame bytes and position
                    ' lung_buff is skipped. lung_buff + 1 and lung_buff + 2 carry crc2 (low) and
                    ' crc1 (high), so a read of 10 registers from address 1 shows " 01 03 00 00 00
                    ' 0A" followed by the CRC, low byte first.
                    For k = 0 To .lung_buff + 2
                        cal_crc(k) = dectohex(.vettore_crc(k), 2) & cal_crc(k)
                        If k <> .lung_buff Then
                            If k = .lung_buff + 1 Then cal_crc(k) = dectohex(.crc2, 2)
                            If k = .lung_buff + 2 Then cal_crc(k) = dectohex(.crc1, 2)
                            .messaggio = .messaggio & " " & cal_crc(k)
                        End If
                    Next

                    comando.messaggio_rtu = ""
                    ' Each byte becomes the character with the same code. seriale sends the string
                    ' through code page 28591 (ISO-8859-1), which maps characters 0 to 255 back to
                    ' single bytes.
                    For k = 0 To comando.lung_buff + 2
                        If k <> comando.lung_buff Then
                            If k <= comando.lung_buff - 1 Then comando.messaggio_rtu = .messaggio_rtu & ChrW(comando.vettore_crc(k))
                            If k = .lung_buff + 1 Then .messaggio_rtu = .messaggio_rtu & ChrW(.crc2)
                            If k = .lung_buff + 2 Then .messaggio_rtu = .messaggio_rtu & ChrW(.crc1)
                        End If
                    Next

                Else
                    ' TCP: vettore_crc already holds the 6-byte MBAP prefix. The display starts at
                    ' offset 6 (unit id) and shows the lung_buff bytes from there, leaving the
                    ' prefix out of the text.
                    For k = 6 To comando.lung_buff + 6
                        If comando.funzion_ter = 15 Or comando.funzion_ter = 16 Then
                            cal_crc(k - 6) = dectohex(comando.vettore_crc(k), 2) & cal_crc(k - 6)
                        Else
                            cal_crc(k - 6) = dectohex(comando.vettore_crc(k), 2) & cal_crc(k - 6)
                        End If


                        If k <> .lung_buff + 6 Then .messaggio = .messaggio & " " & cal_crc(k - 6)
                    Next
                    comando.messaggio_rtu = ""
                    ' The raw string covers the whole frame with its prefix: lung_buff + 6 bytes,
                    ' the same count invia_tcp writes.
                    For k = 0 To comando.lung_buff + 6 - 1

                        If k <> comando.lung_buff + 6 Then comando.messaggio_rtu = comando.messaggio_rtu & ChrW(comando.vettore_crc(k))
                    Next

                End If

            End With
        End If

        If comando.asci Then


            ' ASCII framing is a colon, two hex digits per frame byte, the LRC, then CR LF. For
            ' address 1, function 3, start 0 and 10 registers, the bytes sum to 14 and the LRC is
            ' 256 - 14 = 242, so messaggio_asci becomes ":01030000000AF2" plus CR LF.
            With comando
                .messaggio = ":"
                For k = 0 To .lung_buff
                    If k = .lung_buff Then
                        cal_crc(k) = dectohex(.lrc, 2)
                    Else
                        cal_crc(k) = dectohex(.vettore_lrc(k), 2) & cal_crc(k)
                    End If


                    comando.messaggio = .messaggio & " " _
                                   & cal_crc(k)
                Next

                comando.messaggio_asci = ":"
                For k = 0 To .lung_buff
                    If k = .lung_buff Then
                        .messaggio_asci = .messaggio_asci & dectohex(.lrc, 2) & vbCrLf
                    Else
                        .messaggio_asci = .messaggio_asci _
                                    & dectohex(.vettore_lrc(k), 2)
                    End If
                Next
            End With
        End If


    End Sub

    ''' <summary>
    ''' Modbus LRC: sums the first l_buff bytes, keeps the low 8 bits and returns their two's
    ''' complement, also storing it in comando.lrc. A sum whose low byte is 0 would give 256, which
    ''' is mapped back to 0. Example: 01 03 00 00 00 0A sums to 14, so the result is 242 (F2).
    ''' seriale reuses it on the reply with l_buff = numero_bite - 2.
    ''' </summary>
    Public Function calcola_lrc(ByVal vettore_lrc() As Byte, ByVal l_buff As Byte) As Byte
        Dim i As Int32
        Dim tot As Int32
        With comando
            For i = 0 To l_buff - 1
                tot = tot + vettore_lrc(i)

            Next
            tot = tot And 255
            comando.lrc = 255 - tot + 1
            If .lrc > 255 Then .lrc = 0

            calcola_lrc = .lrc
        End With

    End Function
    ''' <summary>
    ''' Modbus CRC-16: starts from FFFF and, for each of the first l_buff bytes, XORs the byte in
    ''' and shifts right eight times, XORing with A001 whenever a 1 bit falls out. The result is
    ''' split into comando.crc1 (high byte) and comando.crc2 (low byte), and the low byte is
    ''' returned. For a CRC of 1234 hex, crc1 is 12 and crc2 is 34, and crea_messaggio sends 34
    ''' first. With l_buff = 0 both bytes stay FF.
    ''' </summary>
    Public Function calcola_crc(ByVal vettore_crc() As Byte, ByVal l_buff As Byte) As Byte
        Dim i, j As Int32
        Dim crc_completo As Int32
        With comando
            crc_completo = &HFFFF
            For i = 0 To l_buff - 1

                crc_completo = crc_completo Xor vettore_crc(i)
                For j = 1 To 8
                    If (crc_completo And 1) <> 0 Then
                        crc_completo = crc_completo >> 1
                        crc_completo = crc_completo Xor &HA001
                    Else
                        crc_completo = crc_completo >> 1
                    End If
                Next
            Next
            ' Masking first makes the division exact, so storing the quotient back into the
            ' integer loses nothing.
            comando.crc1 = (crc_completo And &HFF00) / 256
            comando.crc2 = crc_completo And &HFF
            calcola_crc = CByte(.crc2)
        End With

    End Function
    ''' <summary>
    ''' Formats a value as 4 or 2 upper-case hex digits. It peels off the 4096, 256 and 16 place
    ''' values with Int division and maps each nibble through assegna_h. Negative inputs get 65536
    ''' added, so -1 prints as FFFF. Example: 300 gives nibbles 0, 1, 2 and 12, so "012C" with 4
    ''' digits and "2C" with 2. The result is also left in Risultato.
    ''' </summary>
    Public Function dectohex(ByVal valorehex As Integer, ByVal cifre As Byte) As String

        Dim C1, C2, C3, C4 As Char

        Dim p1, p2, p3 As Byte
        If valorehex < 0 Then
            valorehex = valorehex + 65536

        End If

        p1 = Int(valorehex / 4096)
        assegna_h(p1)
        C1 = CChar(uscita)
        p2 = Int((valorehex - 4096 * p1) / 256)
        assegna_h(p2)
        C2 = CChar(uscita)
        p3 = Int((valorehex - 4096 * p1 - 256 * p2) / 16)
        assegna_h(p3)
        C3 = CChar(uscita)
        assegna_h(valorehex - 4096 * p1 - 256 * p2 - 16 * p3)
        C4 = CChar(uscita)

        If cifre = 4 Then Risultato = CStr(C1) & CStr(C2) & CStr(C3) & CStr(C4)

        If cifre = 2 Then Risultato = CStr(C3) & CStr(C4)
        dectohex = Risultato

    End Function
    ''' <summary>
    ''' Maps 0 to 15 onto "0"-"9" and "A"-"F" by setting the module field uscita; any other input
    ''' leaves uscita at the previous digit.
    ''' </summary>
    Private Function assegna_h(ByVal entrata As Byte) As String


        If entrata = 0 Then
            uscita = "0"
        End If
        If entrata = 1 Then
            uscita = "1"
        End If
        If entrata = 2 Then
            uscita = "2"
        End If
        If entrata = 3 Then
            uscita = "3"
        End If
        If entrata = 4 Then
            uscita = "4"
        End If
        If entrata = 5 Then
            uscita = "5"
        End If
        If entrata = 6 Then
            uscita = "6"
        End If
        If entrata = 7 Then
            uscita = "7"
        End If
        If entrata = 8 Then
            uscita = "8"
        End If
        If entrata = 9 Then
            uscita = "9"
        End If
        If entrata = 10 Then
            uscita = "A"
        End If
        If entrata = 11 Then
            uscita = "B"
        End If
        If entrata = 12 Then
            uscita = "C"
        End If
        If entrata = 13 Then
            uscita = "D"
        End If
        If entrata = 14 Then
            uscita = "E"
        End If
        If entrata = 15 Then
            uscita = "F"
        End If

        Return uscita

    End Function

    ''' <summary>
    ''' Busy-waits for the given milliseconds while calling Application.DoEvents, so the forms keep
    ''' painting and handling clicks during serial and TCP waits. Time is measured with
    ''' DateTime.Now, so the resolution follows the system clock. Any handler run inside DoEvents
    ''' sees, and may change, the shared module state in the middle of an exchange.
    ''' </summary>
    Public Sub delay(ByVal millisecondi As Int64)
        Dim f As DateTime
        f = Now
        f.AddMilliseconds(1 / 86400000)
        f = Now
        f = f.AddMilliseconds(1 / 86400000)
        Dim t_min As DateTime
        t_min = f.AddMilliseconds(millisecondi)

        Do While Now <= t_min

            Application.DoEvents()

        Loop

    End Sub

    ''' <summary>
    ''' Parses the first cifre characters of an upper-case hex string, adding each digit times 16 to
    ''' the power of its place: "2C" with cifre 2 gives 2*16 + 12 = 44. The total lives in the Short
    ''' valore_decimale, so four-digit inputs from 8000 upward overflow. Lower-case letters or other
    ''' characters reuse the last value assegna_D produced.
    ''' </summary>
    Public Function hextodec(ByVal valore_hex As String, ByVal cifre As Byte) As Int16
        Dim c(5) As Char
        Dim i As Int32
        Dim scr As String

        valore_decimale = 0
        For i = 1 To cifre
            c(i) = Mid(valore_hex, i, 1)
            scr = c(i)
            assegna_D(scr)
            valore_decimale = valore_decimale + 16 ^ (cifre - i) * uscita_d
        Next
        Return valore_decimale

    End Function

    ''' <summary>
    ''' Inverse of assegna_h for upper-case digits only, with the result left in uscita_d.
    ''' </summary>
    Private Function assegna_D(ByVal entrata_h As String) As Byte

        If entrata_h = "0" Then
            uscita_d = 0
        End If
        If entrata_h = "1" Then
            uscita_d = 1
        End If
        If entrata_h = "2" Then
            uscita_d = 2
        End If
        If entrata_h = "3" Then
            uscita_d = 3
        End If
        If entrata_h = "4" Then
            uscita_d = 4
        End If
        If entrata_h = "5" Then
            uscita_d = 5
        End If
        If entrata_h = "6" Then
            uscita_d = 6
        End If
        If entrata_h = "7" Then
            uscita_d = 7
        End If
        If entrata_h = "8" Then
            uscita_d = 8
        End If
        If entrata_h = "9" Then
            uscita_d = 9
        End If
        If entrata_h = "A" Then
            uscita_d = 10
        End If
        If entrata_h = "B" Then
            uscita_d = 11
        End If
        If entrata_h = "C" Then
            uscita_d = 12
        End If
        If entrata_h = "D" Then
            uscita_d = 13
        End If
        If entrata_h = "E" Then
            uscita_d = 14
        End If
        If entrata_h = "F" Then
            uscita_d = 15
        End If
        Return uscita_d
    End Function

    ''' <summary>
    ''' Must run before crea_comando or identifica_dispositivo. It allocates bite_val (33 entries)
    ''' and the two frame buffers (151 bytes each) those routines index, resets the address to 1 and
    ''' zeroes the function, start, count and byte-count fields. ReDim without Preserve already
    ''' gives zero-filled arrays. The mode flags, lung_buff, numero_bite and the _w23 fields are
    ''' left as they were.
    ''' </summary>
    Public Sub inizializza()
        ReDim comando.bite_val(32)
        ReDim comando.vettore_lrc(150)
        ReDim comando.vettore_crc(150)
        Dim k As Int32
        With comando

            .indirizzo_ter = 1
            .funzion_ter = 0
            .start_low_ter = 0
            .start_hi_ter = 0
            .n_reg_low_ter = 0
            .n_reg_hi_ter = 0
            .byte_count_ter = 0
            For k = 0 To 31
                .bite_val(k) = 0
            Next
            If comando.rtu = True Then
                For k = 0 To 149
                    .vettore_crc(k) = 0
                Next
            End If

            If comando.asci = True Then
                For k = 0 To 149
                    .vettore_lrc(k) = 0
                Next
            End If

        End With
    End Sub

    ''' <summary>
    ''' Builds the request from the current comando fields and sets numero_bite, the reply length
    ''' seriale and ricevi_tcp wait for. Serial RTU lays out the bytes in vettore_crc and adds a
    ''' CRC; serial ASCII uses vettore_lrc and an LRC; TCP writes a 6-byte MBAP prefix, then the
    ''' unit id and PDU from offset 6, with no checksum. A function code a branch does not list
    ''' leaves lung_buff at 0 and numero_bite at its previous value.
    ''' </summary>
    Public Sub crea_comando()
        Dim a As Single
        Dim k As Int32

        If abilita_tcp = False Then
            With comando
                If comando.rtu = True Then
                    With comando
                        .lung_buff = 0
                        Select Case comando.funzion_ter
                            ' Functions 1 to 6 share the fixed 6-byte layout: address, function,
                            ' start hi/lo, count (or value) hi/lo. Address 1, function 3, start 0
                            ' and count 10 give 01 03 00 00 00 0A.
                            Case 1, 2, 3, 4, 5, 6

                                .lung_buff = 6
                                For k = 0 To .lung_buff - 1
                                    If k = 0 Then comando.vettore_crc(0) = comando.indirizzo_ter
                                    If k = 1 Then comando.vettore_crc(1) = comando.funzion_ter
                                    If k = 2 Then comando.vettore_crc(2) = comando.start_hi_ter
                                    If k = 3 Then comando.vettore_crc(3) = comando.start_low_ter
                                    If k = 4 Then comando.vettore_crc(4) = comando.n_reg_hi_ter
                                    If k = 5 Then comando.vettore_crc(5) = comando.n_reg_low_ter
                                Next
                            ' Multiple writes put byte_count_ter at byte 6 and that many bytes of
                            ' bite_val after it, so lung_buff = 7 + byte_count_ter; writing two
                            ' registers gives byte count 4 and lung_buff 11.
                            Case 15, 16

                                .lung_buff = 7 + comando.byte_count_ter
                                For k = 0 To .lung_buff - 1
                                    If k = 0 Then .vettore_crc(0) = .indirizzo_ter
                                    If k = 1 Then .vettore_crc(1) = .funzion_ter
                                    If k = 2 Then .vettore_crc(2) = .start_hi_ter
                                    If k = 3 Then .vettore_crc(3) = .start_low_ter
                                    If k = 4 Then .vettore_crc(4) = .n_reg_hi_ter
                                    If k = 5 Then .vettore_crc(5) = .n_reg_low_ter
                                    If k = 6 Then .vettore_crc(6) = .byte_count_ter
                                    If k > 6 And k < .lung_buff Then .vettore_crc(k) = comando.bite_val(k - 7)
                                Next
                            ' Function 23 puts the read start and count at bytes 2-5, the write
                            ' start and count from the _w23 fields at 6-9, the byte count at 10
                            ' and data from 11, so lung_buff = 11 + byte_count_ter.
                            Case 23
                                .lung_buff = 11 + comando.byte_count_ter
                                For k = 0 To .lung_buff - 1
                                    If k = 0 Then .vettore_crc(0) = .indirizzo_ter
                                    If k = 1 Then .vettore_crc(1) = .funzion_ter
                                    If k = 2 Then .vettore_crc(2) = .start_hi_ter
                                    If k = 3 Then .vettore_crc(3) = .start_low_ter
                                    If k = 4 Then .vettore_crc(4) = .n_reg_hi_ter
                                    If k = 5 Then .vettore_crc(5) = .n_reg_low_ter
                                    If k = 6 Then .vettore_crc(6) = .start_hi_ter_w23
                                    If k = 7 Then .vettore_crc(7) = .start_low_ter_w23
                                    If k = 8 Then .vettore_crc(8) = .n_reg_hi_ter_w23
                                    If k = 9 Then .vettore_crc(9) = .n_reg_low_ter_w23
                                    If k = 10 Then .vettore_crc(10) = .byte_count_ter
                                    If k > 10 And k < .lung_buff Then .vettore_crc(k) = comando.bite_val(k - 11)
                                Next
                            ' For function 20, start_hi_ter picks the layout. Value 2 gives a
                            ' 7-byte request ending with the byte count, and value 4 gives the
                            ' same header followed by byte_count_ter data bytes. Any other value
                            ' leaves lung_buff at 0.
                            Case 20

                                If comando.start_hi_ter = 2 Then
                                    .lung_buff = 7
                                    For k = 0 To .lung_buff - 1
                                        If k = 0 Then .vettore_crc(0) = .indirizzo_ter
                                        If k = 1 Then .vettore_crc(1) = .funzion_ter
                                        If k = 2 Then .vettore_crc(2) = .start_hi_ter
                                        If k = 3 Then .vettore_crc(3) = .start_low_ter
                                        If k = 4 Then .vettore_crc(4) = .n_reg_hi_ter
                                        If k = 5 Then .vettore_crc(5) = .n_reg_low_ter
                                        If k = 6 Then .vettore_crc(6) = .byte_count_ter
                                    Next
                                ElseIf comando.start_hi_ter = 4 Then
                                    .lung_buff = 7 + comando.byte_count_ter
                                    For k = 0 To .lung_buff - 1
                                        If k = 0 Then .vettore_crc(0) = .indirizzo_ter
                                        If k = 1 Then .vettore_crc(1) = .funzion_ter
                                        If k = 2 Then .vettore_crc(2) = .start_hi_ter
                                        If k = 3 Then .vettore_crc(3) = .start_low_ter
                                        If k = 4 Then .vettore_crc(4) = .n_reg_hi_ter
                                        If k = 5 Then .vettore_crc(5) = .n_reg_low_ter
                                        If k = 6 Then .vettore_crc(6) = .byte_count_ter
                                        If k > 6 And k < .lung_buff Then .vettore_crc(k) = comando.bite_val(k - 7)
                                    Next
                                End If

                        End Select
                        ' Stores the CRC of the lung_buff frame bytes in crc1 and crc2, which
                        ' crea_messaggio appends next.
                        calcola_crc(.vettore_crc, .lung_buff)

                        crea_messaggio()

                        Form1.Txt_query.Text = .messaggio.ToString

                        delay(1)

                        ' Expected RTU reply length counts address, function, byte count, data and
                        ' two CRC bytes. Coil and input reads pack 8 points per byte: 10 points
                        ' give a = 1.25, so 2 data bytes and numero_bite = 5 + 2 = 7. This only
                        ' runs when n_reg_hi_ter is 0; otherwise numero_bite is not set here.
                        If comando.funzion_ter = 1 Or comando.funzion_ter = 2 Then
                            If comando.n_reg_hi_ter = 0 Then
                                a = (comando.n_reg_low_ter - comando.n_reg_hi_ter) / 8
                                If a = Int(a) Then
                                    comando.numero_bite = 5 + a
                                Else
                                    comando.numero_bite = 5 + Int(a) + 1
                                End If

                            End If
                        End If

                        ' Register reads return two bytes per register: 10 registers give 5 + 20 =
                        ' 25. With a non-zero high byte, the count used is n_reg_hi_ter + 256 +
                        ' n_reg_low_ter.
                        If comando.funzion_ter = 3 Or comando.funzion_ter = 4 Then
                            If comando.n_reg_hi_ter = 0 Then
                                comando.numero_bite = 5 + ((comando.n_reg_low_ter - comando.n_reg_hi_ter) * 2)
                            End If
                            If comando.n_reg_hi_ter > 0 Then
                                comando.numero_bite = 5 + ((comando.n_reg_hi_ter + 256 + comando.n_reg_low_ter) * 2)
                            End If
                        End If


                        ' Single and multiple writes are answered with an 8-byte echo: address,
                        ' function, four bytes of address and value or count, then the CRC.
                        If comando.funzion_ter = 5 Or comando.funzion_ter = 6 Or comando.funzion_ter = 15 Or comando.funzion_ter = 16 Then
                            comando.numero_bite = 8
                        End If

                        ' Repeats the coil and input calculation above with the same result.
                        If comando.funzion_ter = 1 Or comando.funzion_ter = 2 Then
                            If comando.n_reg_hi_ter = 0 Then
                                a = (comando.n_reg_low_ter - comando.n_reg_hi_ter) / 8
                                If a = Int(a) Then
                                    comando.numero_bite = 5 + a
                                Else
                                    comando.numero_bite = 5 + Int(a) + 1
                                End If

                            End If
                        End If

                        ' Function 23 replies with the read part only, so the read count sets the
                        ' length: 5 plus 2 per register.
                        If comando.funzion_ter = 23 Then
                            If comando.n_reg_hi_ter = 0 Then
                                comando.numero_bite = 5 + ((comando.n_reg_low_ter - comando.n_reg_hi_ter) * 2)
                            End If
                            If comando.n_reg_hi_ter > 0 Then
                                comando.numero_bite = 3 + ((comando.n_reg_hi_ter + 256 + comando.n_reg_low_ter) * 2)
                            End If
                        End If

                        ' Function 20 replies are 5 + byte_count_ter bytes for layout 2 and a
                        ' fixed 5 bytes for layout 4.
                        If comando.funzion_ter = 20 Then
                            If comando.start_hi_ter = 2 Then
                                comando.numero_bite = 5 + comando.byte_count_ter
                            ElseIf comando.start_hi_ter = 4 Then
                                comando.numero_bite = 5
                            End If
                        End If


                    End With
                End If
                ' ASCII requests use the same byte layout as RTU for functions 1 to 6, 15 and 16,
                ' kept in vettore_lrc; functions 20 and 23 have no layout here. numero_bite is one
                ' more than the reply's decoded byte count (address, function, byte count, data,
                ' LRC), which matches how seriale slices the received line.
                If comando.asci = True Then
                    With comando
                        .lung_buff = 0

                        Select Case comando.funzion_ter
                            Case 1, 2, 3, 4, 5, 6
                                comando.lung_buff = 6
                                For k = 0 To .lung_buff - 1
                                    If k = 0 Then comando.vettore_lrc(0) = comando.indirizzo_ter
                                    If k = 1 Then .vettore_lrc(1) = .funzion_ter
                                    If k = 2 Then .vettore_lrc(2) = .start_hi_ter
                                    If k = 3 Then .vettore_lrc(3) = .start_low_ter
                                    If k = 4 Then .vettore_lrc(4) = .n_reg_hi_ter
                                    If k = 5 Then .vettore_lrc(5) = .n_reg_low_ter
                                Next
                            Case 15
                                .lung_buff = 7 + comando.byte_count_ter
                                For k = 0 To .lung_buff - 1
                                    If k = 0 Then .vettore_lrc(0) = .indirizzo_ter
                                    If k = 1 Then .vettore_lrc(1) = .funzion_ter
                                    If k = 2 Then .vettore_lrc(2) = .start_hi_ter
                                    If k = 3 Then .vettore_lrc(3) = .start_low_ter
                                    If k = 4 Then .vettore_lrc(4) = .n_reg_hi_ter
                                    If k = 5 Then .vettore_lrc(5) = .n_reg_low_ter
                                    If k = 6 Then .vettore_lrc(6) = .byte_count_ter
                                    If k > 6 And k < .lung_buff Then .vettore_lrc(k) = comando.bite_val(k - 7)

                                Next
                            Case 16
                                .lung_buff = 7 + comando.byte_count_ter
                                For k = 0 To .lung_buff - 1
                                    If k = 0 Then .vettore_lrc(0) = .indirizzo_ter
                                    If k = 1 Then .vettore_lrc(1) = .funzion_ter
                                    If k = 2 Then .vettore_lrc(2) = .start_hi_ter
                                    If k = 3 Then .vettore_lrc(3) = .start_low_ter
                                    If k = 4 Then .vettore_lrc(4) = .n_reg_hi_ter
                                    If k = 5 Then .vettore_lrc(5) = .n_reg_low_ter
                                    If k = 6 Then .vettore_lrc(6) = .byte_count_ter
                                    If k > 6 And k < .lung_buff Then .vettore_lrc(k) = comando.bite_val(k - 7)

                                Next
                        End Select

                        ' calcola_lrc leaves the LRC in comando.lrc, where crea_messaggio picks it
                        ' up.
                        calcola_lrc(.vettore_lrc, .lung_buff)


                        crea_messaggio()

                        Form1.Txt_query.Text = comando.messaggio.ToString

                        delay(1)

                        ' Register reads need two bytes per register. Functions 1 and 2 are
                        ' recomputed below with 8 points per byte, and that later value is the one
                        ' kept.
                        If comando.funzion_ter = 1 Or comando.funzion_ter = 2 Or comando.funzion_ter = 3 Or comando.funzion_ter = 4 Then
                            If comando.n_reg_hi_ter = 0 Then
                                comando.numero_bite = 5 + ((comando.n_reg_low_ter - comando.n_reg_hi_ter) * 2)
                            End If
                            If comando.n_reg_hi_ter > 0 Then
                                comando.numero_bite = 5 + ((comando.n_reg_hi_ter + 256 + comando.n_reg_low_ter) * 2)

                            End If
                        End If


                        If comando.funzion_ter = 5 Or comando.funzion_ter = 6 Or comando.funzion_ter = 15 Or comando.funzion_ter = 16 Then
                            comando.numero_bite = 8
                        End If

                        If comando.funzion_ter = 1 Or comando.funzion_ter = 2 Then
                            If comando.n_reg_hi_ter = 0 Then
                                a = (comando.n_reg_low_ter - comando.n_reg_hi_ter) / 8
                                If a = Int(a) Then
                                    comando.numero_bite = 5 + a
                                Else
                                    comando.numero_bite = 5 + Int(a) + 1
                                End If
                            End If
                        End If

                    End With
                End If

            End With
        Else

            ' The message counter doubles as the MBAP transaction ID, split big-endian into bytes
            ' 0 and 1 (300 becomes 01 2C). It is reset once it reaches 65535, so it never exceeds it.
            If numero_messaggi_tcp >= 65535 Then numero_messaggi_tcp = 0

            numero_messaggi_tcp = numero_messaggi_tcp + 1

            Form1.Text_num_mess_tcp.Text = numero_messaggi_tcp.ToString
            comando.vettore_crc(0) = Int(numero_messaggi_tcp / 256)
            comando.vettore_crc(1) = numero_messaggi_tcp - comando.vettore_crc(0) * 256
            With comando

                .lung_buff = 0
                Select Case comando.funzion_ter
                    ' MBAP prefix: bytes 2-3 are protocol id 0 and bytes 4-5 the length of what
                    ' follows (unit id plus PDU), here 6. Byte 6 is the unit id taken from
                    ' indirizzo_ter, and the PDU starts at byte 7. Because byte 4 is fixed at 0,
                    ' the length can only describe frames of up to 255 bytes.
                    Case 1, 2, 3, 4, 5, 6
                        .lung_buff = 6
                        comando.vettore_crc(2) = 0
                        comando.vettore_crc(3) = 0
                        comando.vettore_crc(4) = 0
                        comando.vettore_crc(5) = comando.lung_buff

                        For k = 6 To .lung_buff - 1 + 6
                            If k = 6 Then comando.vettore_crc(6) = comando.indirizzo_ter
                            If k = 7 Then comando.vettore_crc(7) = comando.funzion_ter
                            If k = 8 Then comando.vettore_crc(8) = comando.start_hi_ter
                            If k = 9 Then comando.vettore_crc(9) = comando.start_low_ter
                            If k = 10 Then comando.vettore_crc(10) = comando.n_reg_hi_ter
                            If k = 11 Then comando.vettore_crc(11) = comando.n_reg_low_ter

                        Next

                    ' Multiple writes over TCP put the byte count at byte 12 and the bite_val data
                    ' from byte 13, with length field 7 + byte_count_ter. The loop runs one index
                    ' past the frame, but the range test keeps it from writing there.
                    Case 15

                        comando.lung_buff = 7 + comando.byte_count_ter
                        comando.vettore_crc(2) = 0
                        comando.vettore_crc(3) = 0
                        comando.vettore_crc(4) = 0
                        comando.vettore_crc(5) = comando.lung_buff

                        For k = 6 To comando.lung_buff + 6
                            If k = 6 Then comando.vettore_crc(6) = comando.indirizzo_ter
                            If k = 7 Then comando.vettore_crc(7) = comando.funzion_ter
                            If k = 8 Then comando.vettore_crc(8) = comando.start_hi_ter
                            If k = 9 Then comando.vettore_crc(9) = comando.start_low_ter
                            If k = 10 Then comando.vettore_crc(10) = comando.n_reg_hi_ter
                            If k = 11 Then comando.vettore_crc(11) = comando.n_reg_low_ter
                            If k = 12 Then comando.vettore_crc(12) = comando.byte_count_ter
                            If k > 12 And k < 13 + comando.byte_count_ter Then
                                comando.vettore_crc(k) = comando.bite_val(k - 13)
                            End If
                        Next

                    Case 16
                        comando.lung_buff = 7 + comando.byte_count_ter
                        comando.vettore_crc(2) = 0
                        comando.vettore_crc(3) = 0
                        comando.vettore_crc(4) = 0
                        comando.vettore_crc(5) = comando.lung_buff

                        For k = 6 To comando.lung_buff + 6
                            If k = 6 Then comando.vettore_crc(6) = comando.indirizzo_ter
                            If k = 7 Then comando.vettore_crc(7) = comando.funzion_ter
                            If k = 8 Then comando.vettore_crc(8) = comando.start_hi_ter
                            If k = 9 Then comando.vettore_crc(9) = comando.start_low_ter
                            If k = 10 Then comando.vettore_crc(10) = comando.n_reg_hi_ter
                            If k = 11 Then comando.vettore_crc(11) = comando.n_reg_low_ter
                            If k = 12 Then comando.vettore_crc(12) = comando.byte_count_ter
                            If k > 12 And k < 13 + comando.byte_count_ter Then
                                comando.vettore_crc(k) = comando.bite_val(k - 13)
                            End If
                        Next
                End Select

                ' The TCP text covers the unit id and PDU only; the message number printed in
                ' front identifies the frame.
                crea_messaggio()

                If lingua_i Then
                    Form1.Txt_query.AppendText("Mess ID N° " & numero_messaggi_tcp.ToString & " : " & "Domanda: " & comando.messaggio.ToString & vbCrLf)
                End If

                If lingua_e Then
                    Form1.Txt_query.AppendText("Mess ID N° " & numero_messaggi_tcp.ToString & " : " & "Query: " & comando.messaggio.ToString & vbCrLf)
                End If

                If lingua_f Then
                    Form1.Txt_query.AppendText("Mess ID N° " & numero_messaggi_tcp.ToString & " : " & "Requête: " & comando.messaggio.ToString & vbCrLf)
                End If

                delay(1)

                ' Expected TCP reply length is two more than the real frame, mirroring the RTU CRC
                ' bytes, because ricevi_tcp reads numero_bite - 2. A read of 10 registers gives 11
                ' + 20 = 31, and the reply is 7 MBAP bytes, function, byte count and 20 data
                ' bytes, 29 in all.
                If comando.funzion_ter = 1 Or comando.funzion_ter = 2 Then
                    If comando.n_reg_hi_ter = 0 Then
                        a = (comando.n_reg_low_ter - comando.n_reg_hi_ter) / 8
                        If a = Int(a) Then
                            comando.numero_bite = 11 + a
                        Else
                            comando.numero_bite = 11 + Int(a) + 1
                        End If

                    End If
                End If


                If comando.funzion_ter = 3 Or comando.funzion_ter = 4 Then
                    If comando.n_reg_hi_ter = 0 Then
                        comando.numero_bite = 11 + ((comando.n_reg_low_ter - comando.n_reg_hi_ter) * 2)
                    End If
                    If comando.n_reg_hi_ter > 0 Then
                        comando.numero_bite = 11 + ((comando.n_reg_hi_ter + 256 + comando.n_reg_low_ter) * 2)
                    End If

                End If
                ' Write replies are 12 bytes (7 MBAP + function + 4), so numero_bite is 14.
                If comando.funzion_ter = 5 Or comando.funzion_ter = 6 Or comando.funzion_ter = 15 Or comando.funzion_ter = 16 Then
                    comando.numero_bite = 14
                End If
            End With

        End If

    End Sub
    ''' <summary>
    ''' Runs the reply half of an exchange, and on serial links the send half too. It writes
    ''' messaggio_rtu or messaggio_asci, reads until numero_bite bytes have arrived, and checks
    ''' address, exception replies, CRC or LRC and the echoed function code before showing the reply
    ''' in Form1.Txt_response. In TCP mode it only reads, through ricevi_tcp, what invia_tcp already
    ''' sent. Failures are reported in the chosen language, set problema, may set stop_misura, and
    ''' restore the sending window's controls.
    ''' </summary>
    Public Sub seriale()
        Dim ricevuta_bin As String = ""
        Dim value As Int32 = 0
        Dim hex_r As String
        Dim tempo_comunicazione As Double = 0
        Dim byte_ricevuti, valore_in As Byte
        Dim funz_backup As Byte
        Dim con As Int32

        errore_collaudo_comm = False

        valore_in = 0


        ' Every entry starts as "0", so readers that Val positions the reply did not reach get 0.
        For con = 0 To UBound(dati_ricevuti)
            dati_ricevuti(con) = "0"
        Next

        If comando.rtu Then
            errore_parita = False
                ' The request's function code is saved before the buffer is cleared, because the
                ' same array receives the reply and its byte 1 is compared with this value later.
                ' messaggio_rtu was built by crea_messaggio beforehand, so clearing the bytes does
                ' not change what is sent.
                funz_backup = comando.vettore_crc(1)


                For con = 0 To UBound(comando.vettore_crc)
                    comando.vettore_crc(con) = 0

                Next
            End If

            If comando.asci Then
                ' ASCII saves its request function code the same way before vettore_lrc is reused
                ' for the reply.
                funz_backup = comando.vettore_lrc(1)


                For con = 0 To UBound(comando.vettore_lrc)
                    comando.vettore_lrc(con) = 0

                Next
            End If

            valore_in = 1
            ' valore_in keeps the requested address, so the error paths can write it back into the
            ' address box of the window that sent the request.
            valore_in = comando.indirizzo_ter
            If abilita_tcp = False Then Form1.Txt_response.Text = ""

        If abilita_tcp Then
            ' Zeroing the TCP buffer here is what lets a 0 function code at index 7 stand for "no
            ' reply" further down.
            For con = 0 To UBound(messaggio_Buffer)
                messaggio_Buffer(con) = 0
            Next con
        End If
        If abilita_tcp = False Then
            tempo_messaggio = 0
            ' Start time for the elapsed-time display at the end of this sub; over TCP, invia_tcp
            ' sets it instead.
            tempo_messaggio = Now.TimeOfDay.TotalSeconds
            ' With the port closed only a message is shown; the rest of the serial path is skipped
            ' and the elapsed time is still displayed at the end.
            If Form1.SerialPort1.IsOpen() = False Then
                If lingua_i Then
                    MsgBox("Porta Com non aperta", MsgBoxStyle.Information)
                ElseIf lingua_e Then
                    MsgBox("Port Not open", MsgBoxStyle.Information)
                ElseIf lingua_f Then
                    MsgBox("Port non ouvert", MsgBoxStyle.Information)

                End If

            Else

            ' Stale bytes from an earlier exchange are dropped, so the received-byte count starts
            ' with this reply.
            Form1.SerialPort1.DiscardInBuffer()
            Form1.SerialPort1.DiscardOutBuffer()

            Try
                Form1.SerialPort1.RtsEnable = False
                ' Code page 28591 (ISO-8859-1) maps each character 0 to 255 to one byte. The ChrW
                ' string goes out byte for byte, and ReadChar returns each received byte as its
                ' value.
                Form1.SerialPort1.Encoding = System.Text.Encoding.GetEncoding(28591)
                If comando.rtu = True Then Form1.SerialPort1.Write(comando.messaggio_rtu)
                If comando.asci = True Then Form1.SerialPort1.Write(comando.messaggio_asci)
            Catch ex As Exception

                If lingua_i Then
                    Form1.Txt_response.Text = "Errore di Time-out" & vbCrLf
                    Form1.Txt_response.ForeColor = Color.Red
                    If collaudo = True Then errore_collaudo_comm = True

                ElseIf lingua_e Then

                    Form1.Txt_response.Text = "Time-out Error" & vbCrLf
                    Form1.Txt_response.ForeColor = Color.Red

                ElseIf lingua_f Then

                    Form1.Txt_response.Text = "Erreur de Time-out" & vbCrLf
                    Form1.Txt_response.ForeColor = Color.Red


                End If


            End Try

            delay(0)

            Try

                ricevi_messaggio = ""

                byte_ricevuti = 0

                ' Reads one RTU byte per pass until numero_bite bytes are in. ReadChar blocks
                ' until a byte arrives or the port's ReadTimeout expires, and the resulting
                ' exception lands in the Catch below as a time-out.
                Do

                    ricevuta_bin = ""

                    If comando.rtu Then
                        value = 0

                        value = Form1.SerialPort1.ReadChar

                        ricevuta_bin = value.ToString
                    End If

                    If comando.asci Then

                        ' ASCII reads one whole line. Left keeps the colon and numero_bite - 1 hex
                        ' pairs, dropping anything after them such as a trailing carriage return,
                        ' and the colon is then removed. Example: a 2-register read has
                        ' numero_bite 9, so all 17 characters of ":01030400010002F5" are kept and
                        ' 8 pairs are decoded into vettore_lrc(0) to (7).
                        ricevuta_bin = Form1.SerialPort1.ReadLine
                        hex_r = ""

                        hex_r = ricevuta_bin

                        hex_r = Left(hex_r, (comando.numero_bite - 1) * 2 + 1)
                        hex_r = hex_r.Remove(0, 1)

                        ricevi_messaggio = ":"
                        For con = 0 To comando.numero_bite - 2
                            dati_ricevuti(con) = Left(hex_r, 2)

                            If hex_r <> "" Then hex_r = hex_r.Remove(0, 2)

                            ricevi_messaggio = ricevi_messaggio & " " & dati_ricevuti(con)

                            dati_ricevuti(con) = hextodec(dati_ricevuti(con), 2)
                            comando.vettore_lrc(con) = Val(dati_ricevuti(con))

                        Next

                        If ricevi_messaggio = "" Then

                            If lingua_i Then
                                Form1.Txt_response.Text = "Errore di Time-out" & vbCrLf
                                Form1.Txt_response.ForeColor = Color.Red
                                If collaudo Then
                                    errore_collaudo_comm = True
                                End If
                            ElseIf lingua_e Then
                                Form1.Txt_response.Text = "Time-out error" & vbCrLf
                                Form1.Txt_response.ForeColor = Color.Red
                            ElseIf lingua_f Then
                                Form1.Txt_response.Text = "Erreur de Time-out" & vbCrLf
                                Form1.Txt_response.ForeColor = Color.Red
                            End If

                            Exit Try
                        End If
                        ' Exit Try leaves the read block after one line, so ASCII skips the RTU
                        ' byte loop and the hex rebuild below; its checks follow in the next Try.
                        Exit Try
                    End If
                    ' Both read branches fill ricevuta_bin, so it is only empty here when neither
                    ' mode flag is set.
                    If ricevuta_bin = "" Then

                        If lingua_i Then
                            Form1.Txt_response.Text = "Errore: Nessuna risposta" & vbCrLf
                            Form1.Txt_response.ForeColor = Color.Red
                            If collaudo Then
                                errore_collaudo_comm = True
                            End If
                        ElseIf lingua_e Then
                            Form1.Txt_response.Text = "Error: No response" & vbCrLf
                            Form1.Txt_response.ForeColor = Color.Red
                        ElseIf lingua_f Then
                            Form1.Txt_response.Text = "Erreur: No réponse " & vbCrLf
                            Form1.Txt_response.ForeColor = Color.Red
                        End If

                        Exit Try
                    Else

                        If comando.rtu Then
                            ' RTU bytes are stored twice: as decimal text for readers of
                            ' dati_ricevuti, and as values in vettore_crc for the CRC check.
                            dati_ricevuti(byte_ricevuti) = ricevuta_bin
                            comando.vettore_crc(byte_ricevuti) = value
                            ' A first byte that is not the requested address is reported with the
                            ' parity-error text. The exchange ends at once with errore_parita set
                            ' and without the clean-up used by other failures.
                            If comando.vettore_crc(0) <> comando.indirizzo_ter Then

                                If lingua_i Then
                                    Form1.Txt_response.Text = "Errore parità" & vbCrLf
                                    If collaudo = True Then errore_collaudo_comm = True
                                ElseIf lingua_e Then
                                    Form1.Txt_response.Text = "Parity Error" & vbCrLf
                                ElseIf lingua_f Then
                                    Form1.Txt_response.Text = "Erreur de parité" & vbCrLf
                                End If

                                Form1.Txt_response.ForeColor = Color.Red
                                errore_parita = True
                                Exit Sub

                            End If


                            byte_ricevuti = byte_ricevuti + 1

                            ' Codes 129-134, 143 and 144 are functions 1-6, 15 and 16 with the
                            ' high bit set, which marks a Modbus exception reply. Such a reply is
                            ' only 5 bytes long, so after the third byte (the exception code) it
                            ' is reported and the sub returns without waiting for the expected
                            ' length.
                            If comando.vettore_crc(1) = 129 Or comando.vettore_crc(1) = 130 Or comando.vettore_crc(1) = 131 Or _
                                         comando.vettore_crc(1) = 132 Or comando.vettore_crc(1) = 133 Or comando.vettore_crc(1) = 134 Or _
                                         comando.vettore_crc(1) = 143 Or comando.vettore_crc(1) = 144 Then
                                If byte_ricevuti = 3 Then

                                    If lingua_i Then
                                        Form1.Txt_response.Text = "Errore di funzione, eccezione generata" & vbCrLf
                                        If collaudo = True Then errore_collaudo_comm = True
                                    ElseIf lingua_e Then
                                        Form1.Txt_response.Text = "Function error, exception occurred" & vbCrLf
                                    ElseIf lingua_f Then
                                        Form1.Txt_response.Text = "Erreur de fonction, une exception s'est produite" & vbCrLf

                                    End If

                                    Select Case comando.vettore_crc(2)
                                        Case 1
                                            Form1.Txt_response.AppendText("Illegal function" & vbCrLf)
                                        Case 2
                                            Form1.Txt_response.AppendText("Illegal data address" & vbCrLf)
                                        Case 3
                                            Form1.Txt_response.AppendText("Illegal data value" & vbCrLf)
                                        Case 4
                                            Form1.Txt_response.AppendText("Slave device failure" & vbCrLf)
                                        Case 6
                                            Form1.Txt_response.AppendText("Slave device busy" & vbCrLf)
                                    End Select

                                    Form1.Txt_response.AppendText(ricevi_messaggio.ToString & vbCrLf)
                                    Form1.Txt_response.ForeColor = Color.Red


                                    Exit Sub
                                End If
                            End If


                            ' Reading stops exactly at the expected length; extra bytes stay in
                            ' the port buffer until the next DiscardInBuffer.
                            If byte_ricevuti = comando.numero_bite Then Exit Do
                        End If
                    End If

                Loop

                ' Rebuilds the reply as hex text from the decimal strings, so "245" becomes F5.
                For con = 0 To comando.numero_bite - 1

                    ricevi_messaggio = ricevi_messaggio & " " & dectohex(Val(dati_ricevuti(con)), 2)
                    If dati_ricevuti(0) = "00" And dati_ricevuti(1) = "00" Then

                        ricevi_messaggio = ""

                        If lingua_i Then
                            Form1.Txt_response.Text = "Errore di Time-out" & vbCrLf
                            Form1.Txt_response.ForeColor = Color.Red
                            If collaudo Then
                                errore_collaudo_comm = True
                            End If
                        ElseIf lingua_e Then
                            Form1.Txt_response.Text = "Time-out error" & vbCrLf
                            Form1.Txt_response.ForeColor = Color.Red
                        ElseIf lingua_f Then
                            Form1.Txt_response.Text = "Erreur de Time-out" & vbCrLf
                            Form1.Txt_response.ForeColor = Color.Red
                        End If

                        Exit For
                    End If
                Next

            Catch ex As Exception


                If lingua_i Then
                    Form1.Txt_response.Text = "Errore di Time-out" & vbCrLf
                    Form1.Txt_response.ForeColor = Color.Red
                    If collaudo Then
                        errore_collaudo_comm = True
                    End If
                ElseIf lingua_e Then
                    Form1.Txt_response.Text = "Time-out error" & vbCrLf
                    Form1.Txt_response.ForeColor = Color.Red
                ElseIf lingua_f Then
                    Form1.Txt_response.Text = "Erreur de Time-out" & vbCrLf
                    Form1.Txt_response.ForeColor = Color.Red
                End If

                Exit Try
            End Try
            Try
                If comando.rtu Then
                    ' The CRC covers every reply byte except the last two and must match them low
                    ' byte first. For numero_bite 7, bytes 0-4 are hashed and the result is
                    ' compared with byte 5 (crc2) and byte 6 (crc1).
                    calcola_crc(comando.vettore_crc, comando.numero_bite - 2)

                    If (comando.crc1 <> comando.vettore_crc(comando.numero_bite - 1)) Or (comando.crc2 <> comando.vettore_crc(comando.numero_bite - 2)) Then
                        ' After a time-out ricevuta_bin is still "", because it is cleared before
                        ' each read. A mismatch in that case is reported as no response rather
                        ' than as a CRC error.
                        If ricevuta_bin = "" Then

                            If lingua_i Then
                                Form1.Txt_response.AppendText("Errore: Nessuna risposta" & vbCrLf)
                                Form1.Txt_response.ForeColor = Color.Red
                                If collaudo Then
                                    errore_collaudo_comm = True

                                End If
                            ElseIf lingua_e Then
                                Form1.Txt_response.AppendText("Error: No response" & vbCrLf)
                                Form1.Txt_response.ForeColor = Color.Red
                            ElseIf lingua_f Then
                                Form1.Txt_response.AppendText("Erreur: No réponse" & vbCrLf)
                                Form1.Txt_response.ForeColor = Color.Red

                            End If
                        Else

                            If lingua_i Then
                                Form1.Txt_response.Text = "Errore funzione: corrispondenza CRC errata" & vbCrLf
                                Form1.Txt_response.AppendText(ricevi_messaggio.ToString)
                                Form1.Txt_response.ForeColor = Color.Red
                                If collaudo Then
                                    errore_collaudo_comm = True
                                End If
                            ElseIf lingua_e Then
                                Form1.Txt_response.Text = "Function error: no CRC match" & vbCrLf
                                Form1.Txt_response.ForeColor = Color.Red
                            ElseIf lingua_f Then
                                Form1.Txt_response.Text = "Erreur de fonction: pas de correspondance CRC" & vbCrLf
                                Form1.Txt_response.ForeColor = Color.Red
                            End If


                        End If

                        ' Clean-up shared by the failure paths: re-enable the menu and the Close
                        ' button, put the requested address back into the sender's address box,
                        ' and, when a stop-on-error box is ticked, set stop_misura and reset the
                        ' Device or terminal buttons.
                        Form1.MenuStrip1.Enabled = True
                        If device_send Then Device.true_add.Text = valore_in.ToString
                        If terminale_send Then terminale_comunicazione.addr.Text = valore_in.ToString
                        problema = True


                        If Device.chk_device_stop_err.Checked Or terminale_comunicazione.chk_tercom_stop_err.Checked Then
                            stop_misura = True
                            If device_send Then
                                Device.button_single_poll.Enabled = True


                                If lingua_i Then
                                    Device.Button_continuos.Text = "Lettura ciclica"
                                ElseIf lingua_e Then
                                    Device.Button_continuos.Text = "Continuos Read"
                                ElseIf lingua_f Then
                                    Device.Button_continuos.Text = "Lecture continue"
                                End If

                                Device.button_single_poll.Enabled = True

                            End If

                            If terminale_send Then

                                terminale_comunicazione.send_term.Enabled = True
                                terminale_comunicazione.start_comm.Enabled = True
                                terminale_comunicazione.start_comm.Text = "Start"
                            End If

                        End If
                        Form1.Chiudi_com.Enabled = True
                        Exit Sub

                    End If

                    ' Exception replies have already returned inside the read loop, so a different
                    ' echoed function code here means a reply to another request. problema is set
                    ' and the sub returns without the clean-up above.
                    If comando.vettore_crc(1) <> funz_backup Then

                        If lingua_i Then
                            Form1.Txt_response.Text = "Errore funzione: corrispondenza codice funzione errata" & vbCrLf
                            Form1.Txt_response.AppendText(ricevi_messaggio.ToString)
                            Form1.Txt_response.ForeColor = Color.Red
                            If collaudo Then
                                errore_collaudo_comm = True
                            End If
                        ElseIf lingua_e Then
                            Form1.Txt_response.Text = "Function error: no function code match" & vbCrLf
                            Form1.Txt_response.ForeColor = Color.Red
                        ElseIf lingua_f Then
                            Form1.Txt_response.Text = "Erreur de fonction: aucune correspondance de code de fonction" & vbCrLf
                            Form1.Txt_response.ForeColor = Color.Red
                        End If

                            problema = True
                            Exit Sub
                        Else
                            problema = False

                        End If
                End If

                ' ASCII checks run in this order: empty read, echoed function code, then LRC. An
                ' LRC mismatch only sets problema and falls through to the display, while the
                ' other failures return.
                If comando.asci Then

                    ' An empty line, or a time-out that left ricevuta_bin cleared, counts as no
                    ' response.
                    If ricevuta_bin = "" Then
                        If lingua_i Then
                            Form1.Txt_response.AppendText("Errore: Nessuna risposta" & vbCrLf)
                            Form1.Txt_response.ForeColor = Color.Red
                            If collaudo Then
                                errore_collaudo_comm = True
                            End If
                        ElseIf lingua_e Then
                            Form1.Txt_response.AppendText("Error: No response" & vbCrLf)
                            Form1.Txt_response.ForeColor = Color.Red
                        ElseIf lingua_f Then
                            Form1.Txt_response.AppendText("Erreur: No réponse" & vbCrLf)
                            Form1.Txt_response.ForeColor = Color.Red
                        End If


                        Form1.MenuStrip1.Enabled = True
                        If device_send Then Device.true_add.Text = valore_in.ToString
                        If terminale_send Then terminale_comunicazione.addr.Text = valore_in.ToString
                        problema = True

                        If Device.chk_device_stop_err.Checked Or terminale_comunicazione.chk_tercom_stop_err.Checked Then
                            stop_misura = True
                            If device_send Then

                                Device.button_single_poll.Enabled = True
                                If lingua_i Then
                                    Device.Button_continuos.Text = "Lettura ciclica"
                                ElseIf lingua_e Then
                                    Device.Button_continuos.Text = "Continuos Read"
                                ElseIf lingua_f Then
                                    Device.Button_continuos.Text = "Lecture continue"
                                End If

                                Device.button_single_poll.Enabled = True

                            End If

                            If terminale_send Then
                                terminale_comunicazione.send_term.Enabled = True
                                terminale_comunicazione.start_comm.Enabled = True
                                terminale_comunicazione.start_comm.Text = "Start"
                            End If
                        End If
                        Form1.Chiudi_com.Enabled = True
                        Exit Sub

                    End If

                    If comando.vettore_lrc(1) <> funz_backup Then


                        If lingua_i Then
                            Form1.Txt_response.Text = "Errore funzione: corrispondenza codice funzione errata" & vbCrLf
                            Form1.Txt_response.AppendText(ricevi_messaggio.ToString)
                            Form1.Txt_response.ForeColor = Color.Red
                            If collaudo Then
                                errore_collaudo_comm = True
                            End If
                        ElseIf lingua_e Then
                            Form1.Txt_response.Text = "Function error: no function code match" & vbCrLf
                            Form1.Txt_response.ForeColor = Color.Red
                        ElseIf lingua_f Then
                            Form1.Txt_response.Text = "Erreur de fonction: aucune correspondance de code de fonction" & vbCrLf
                            Form1.Txt_response.ForeColor = Color.Red
                        End If


                        problema = True


                        If Device.chk_device_stop_err.Checked Or terminale_comunicazione.chk_tercom_stop_err.Checked Then
                            stop_misura = True
                            If device_send Then

                                Device.button_single_poll.Enabled = True

                                If lingua_i Then
                                    Device.Button_continuos.Text = "Lettura ciclica"
                                ElseIf lingua_e Then
                                    Device.Button_continuos.Text = "Continuos Read"
                                ElseIf lingua_f Then
                                    Device.Button_continuos.Text = "Lecture continue"
                                End If

                                Device.button_single_poll.Enabled = True

                            End If

                            If terminale_send Then
                                terminale_comunicazione.send_term.Enabled = True
                                terminale_comunicazione.start_comm.Enabled = True
                                terminale_comunicazione.start_comm.Text = "Start"

                            End If
                        End If
                        Form1.Chiudi_com.Enabled = True
                        Exit Sub
                    Else
                        problema = False

                    End If

                            ' The LRC is recomputed over the decoded bytes before the last one and
                            ' compared with that byte. In the 2-register example, bytes 0-6 sum to
                            ' 11, so the last byte must be F5 (245).
                            calcola_lrc(comando.vettore_lrc, comando.numero_bite - 2)


                            If comando.lrc <> comando.vettore_lrc(comando.numero_bite - 2) Then

                                If lingua_i Then
                                    Form1.Txt_response.Text = "Errore funzione: corrispondenza LRC errata" & vbCrLf
                                    Form1.Txt_response.AppendText(ricevi_messaggio.ToString)
                                    Form1.Txt_response.ForeColor = Color.Red
                                    If collaudo Then
                                        errore_collaudo_comm = True

                                    End If
                                ElseIf lingua_e Then
                                    Form1.Txt_response.Text = "Function error: no LRC match" & vbCrLf
                                    Form1.Txt_response.ForeColor = Color.Red
                                ElseIf lingua_f Then
                                    Form1.Txt_response.Text = "Erreur de fonction: pas de correspondance LRC" & vbCrLf
                                    Form1.Txt_response.ForeColor = Color.Red
                                End If
                                problema = True

                            Else
                                problema = False

                            End If

                            ' Exception replies are reported here; the sub returns after restoring
                            ' the menu and the address box.
                            If (comando.vettore_lrc(1) = 129 Or comando.vettore_lrc(1) = 130 Or comando.vettore_lrc(1) = 131 Or comando.vettore_lrc(1) = 132 _
                                            Or comando.vettore_lrc(1) = 133 Or comando.vettore_lrc(1) = 134 Or comando.vettore_lrc(1) = 143 Or comando.vettore_lrc(1) = 144) Then


                                If lingua_i Then
                                    Form1.Txt_response.Text = "Errore di funzione, eccezione generata" & vbCrLf
                                    Form1.Txt_response.AppendText(ricevi_messaggio.ToString & vbCrLf)
                                    Form1.Txt_response.ForeColor = Color.Red
                                    If collaudo Then
                                        errore_collaudo_comm = True
                                    End If


                                ElseIf lingua_e Then
                                    Form1.Txt_response.Text = "Function error, exception occurred" & vbCrLf
                                    Form1.Txt_response.ForeColor = Color.Red
                                ElseIf lingua_f Then
                                    Form1.Txt_response.Text = "Erreur de fonction, une exception s'est produite" & vbCrLf
                                    Form1.Txt_response.ForeColor = Color.Red
                                End If

                        Form1.MenuStrip1.Enabled = True

                            If device_send = True Then Device.true_add.Text = valore_in.ToString
                            If terminale_send = True Then terminale_comunicazione.addr.Text = valore_in.ToString

                                Exit Sub

                            End If
                        End If

                ' Poll delay after a reply. A non-empty reply is then shown in black after a
                ' further 10 ms (terminal window) or 30 ms (otherwise).
                delay(tempo_poll)

                ' With nothing decoded, only the menu and the address box are restored.
                If ricevi_messaggio = "" Then
                    Form1.MenuStrip1.Enabled = True
                    If device_send = True Then Device.true_add.Text = valore_in.ToString
                    If terminale_send = True Then terminale_comunicazione.addr.Text = valore_in.ToString

                Else

                    If terminale_send Then

                        delay(10)

                    Else
                        delay(30)


                    End If
                    Form1.Txt_response.Text = ricevi_messaggio.ToString
                    Form1.Txt_response.ForeColor = Color.Black

                End If


            Catch ex As Exception

                ' Errors while checking or displaying end the sub without a message.
                Exit Sub
            End Try

            ' Reports an exception reply held in vettore_crc, naming the standard exception code
            ' found at byte 2.
            If comando.vettore_crc(1) = 129 Or comando.vettore_crc(1) = 130 Or comando.vettore_crc(1) = 131 Or _
                        comando.vettore_crc(1) = 132 Or comando.vettore_crc(1) = 133 Or comando.vettore_crc(1) = 134 Or _
                        comando.vettore_crc(1) = 143 Or comando.vettore_crc(1) = 144 Then

                If lingua_i Then
                    Form1.Txt_response.Text = "Errore di funzione, eccezione generata" & vbCrLf
                    If collaudo Then
                        errore_collaudo_comm = True
                    End If

                ElseIf lingua_e Then
                    Form1.Txt_response.Text = "Function error, exception occurred" & vbCrLf
                ElseIf lingua_f Then
                    Form1.Txt_response.Text = "Erreur de fonction, une exception s'est produite" & vbCrLf
                End If

                Select Case comando.vettore_crc(2)
                    Case 1
                        Form1.Txt_response.AppendText("Illegal function" & vbCrLf)
                    Case 2
                        Form1.Txt_response.AppendText("Illegal data address" & vbCrLf)
                    Case 3
                        Form1.Txt_response.AppendText("Illegal data value" & vbCrLf)

                    Case 4
                        Form1.Txt_response.AppendText("Slave device failure" & vbCrLf)
                    Case 6
                        Form1.Txt_response.AppendText("Slave device busy" & vbCrLf)
                End Select


                Form1.Txt_response.AppendText(ricevi_messaggio.ToString & vbCrLf)
                Form1.Txt_response.ForeColor = Color.Red


                Form1.MenuStrip1.Enabled = True
                If device_send = True Then Device.true_add.Text = valore_in.ToString
                If terminale_send = True Then terminale_comunicazione.addr.Text = valore_in.ToString
            End If
            End If
        End If

        If abilita_tcp Then

            Form1.MenuStrip1.Enabled = True

            ' The TCP request already went out through invia_tcp; this only fills
            ' messaggio_Buffer.
            ricevi_tcp()

            ricevi_messaggio = ""
            byte_ricevuti = 0
            ' No expected length, or a function byte still 0 in the zeroed buffer, means no reply
            ' arrived. It is counted as a TCP error and the sub returns.
            If comando.numero_bite = 0 Or messaggio_Buffer(7) = 0 Then
                If lingua_i Then
                    Form1.Txt_response.AppendText("Errore di Time-out" & vbCrLf)
                    Form1.Txt_response.AppendText("Nessuna risposta" & vbCrLf)
                    Form1.Txt_response.ForeColor = Color.Red
                    If collaudo Then
                        errore_collaudo_comm = True
                    End If
                ElseIf lingua_e Then
                    Form1.Txt_response.AppendText("Time-out error" & vbCrLf)
                    Form1.Txt_response.AppendText("No Response" & vbCrLf)
                    Form1.Txt_response.ForeColor = Color.Red
                ElseIf lingua_f Then
                    Form1.Txt_response.AppendText("Erreur de Time-out" & vbCrLf)
                    Form1.Txt_response.AppendText("No réponse" & vbCrLf)
                    Form1.Txt_response.ForeColor = Color.Red
                End If

                numero_errori_tcp = numero_errori_tcp + 1

                Form1.Text_num_err_tcp.Text = numero_errori_tcp.ToString

                If Device.chk_device_stop_err.Checked Or terminale_comunicazione.chk_tercom_stop_err.Checked Then

                    If device_send Then

                        Device.button_single_poll.Enabled = True

                        If lingua_i Then
                            Device.Button_continuos.Text = "Lettura ciclica"
                        ElseIf lingua_e Then
                            Device.Button_continuos.Text = "Continuos Read"
                        ElseIf lingua_f Then
                            Device.Button_continuos.Text = "Lecture continue"
                        End If

                        Device.button_single_poll.Enabled = True

                    End If
                    If terminale_send Then
                        terminale_comunicazione.send_term.Enabled = True
                        terminale_comunicazione.start_comm.Enabled = True
                        terminale_comunicazione.start_comm.Text = "Start"
                    End If

                    stop_misura = True
                End If
                Exit Sub

            End If

            ' Copies the reply from the unit id onward, so dati_ricevuti gets the same layout as
            ' an RTU reply: unit id at 0, function at 1, byte count at 2 and data from 3. For a
            ' 10-register read numero_bite is 31, and bytes 6 to 28 become entries 0 to 22.
            For byte_ricevuti = 6 To comando.numero_bite - 3
                dati_ricevuti(byte_ricevuti - 6) = messaggio_Buffer(byte_ricevuti)
                ricevi_messaggio = ricevi_messaggio & " " & dectohex(Val(dati_ricevuti(byte_ricevuti - 6)), 2)
            Next

            ' Exception reply: the function byte at 7 has the high bit set and the exception code
            ' sits at 8. The unit id, function and code are printed in hex, the error is counted
            ' and the sub returns.
            If messaggio_Buffer(7) = 129 Or messaggio_Buffer(7) = 130 Or messaggio_Buffer(7) = 131 Or _
                        messaggio_Buffer(7) = 132 Or messaggio_Buffer(7) = 133 Or messaggio_Buffer(7) = 134 Or _
                        messaggio_Buffer(7) = 143 Or messaggio_Buffer(7) = 144 Then

                If lingua_i Then
                    Form1.Txt_response.AppendText("Errore di funzione, eccezione generata" & vbCrLf)
                    Form1.Txt_response.ForeColor = Color.Red
                    If collaudo Then
                        errore_collaudo_comm = True
                    End If
                ElseIf lingua_e Then
                    Form1.Txt_response.AppendText("Function error, exception occurred" & vbCrLf)
                    Form1.Txt_response.ForeColor = Color.Red
                ElseIf lingua_f Then
                    Form1.Txt_response.AppendText("Erreur de fonction, une exception s'est produite" & vbCrLf)
                    Form1.Txt_response.ForeColor = Color.Red
                End If

                Select Case messaggio_Buffer(8)
                    Case 1
                        Form1.Txt_response.AppendText("Illegal function" & vbCrLf)
                    Case 2
                        Form1.Txt_response.AppendText("Illegal data address" & vbCrLf)
                    Case 3
                        Form1.Txt_response.AppendText("Illegal data value" & vbCrLf)

                    Case 4
                        Form1.Txt_response.AppendText("Slave device failure" & vbCrLf)
                    Case 6
                        Form1.Txt_response.AppendText("Slave device busy" & vbCrLf)
                End Select

                numero_errori_tcp = numero_errori_tcp + 1

                Form1.Text_num_err_tcp.Text = numero_errori_tcp.ToString


                If terminale_send Then

                    delay(10)

                Else
                    delay(30)


                End If

                Form1.Txt_response.AppendText(dectohex(messaggio_Buffer(6), 2) & " " & dectohex(messaggio_Buffer(7), 2) & " " & dectohex(messaggio_Buffer(8), 2) & vbCrLf)

                Exit Sub
            End If


            If byte_ricevuti = comando.numero_bite Then
                If dati_ricevuti(0) = "00" And dati_ricevuti(1) = "00" Then
                    ricevi_messaggio = ""

                    If lingua_i Then
                        Form1.Txt_response.AppendText("Errore di Time-out" & vbCrLf)
                        Form1.Txt_response.ForeColor = Color.Red
                        If collaudo Then
                            errore_collaudo_comm = True
                        End If
                    ElseIf lingua_e Then
                        Form1.Txt_response.AppendText("Time-out error" & vbCrLf)
                        Form1.Txt_response.ForeColor = Color.Red
                    ElseIf lingua_f Then
                        Form1.Txt_response.AppendText("Erreur de Time-out" & vbCrLf)
                        Form1.Txt_response.ForeColor = Color.Red
                    End If
                    numero_errori_tcp = numero_errori_tcp + 1

                    Form1.Text_num_err_tcp.Text = numero_errori_tcp.ToString

                End If
            End If
            ' Adds a minimum 5 ms pause before printing when the poll time is shorter.
            If tempo_poll < 5 Then
                delay(5)
            End If

            If lingua_i Then
                Form1.Txt_response.AppendText("Mess ID N° " & numero_messaggi_tcp.ToString & " : " & "Risposta: " & ricevi_messaggio.ToString & vbCrLf)
            End If

            If lingua_e Then
                Form1.Txt_response.AppendText("Mess ID N° " & numero_messaggi_tcp.ToString & " : " & "Response: " & ricevi_messaggio.ToString & vbCrLf)
            End If

            If lingua_f Then
                Form1.Txt_response.AppendText("Mess ID N° " & numero_messaggi_tcp.ToString & " : " & "Réponse: " & ricevi_messaggio.ToString & vbCrLf)
            End If

            Form1.Txt_response.ForeColor = Color.Black

            ' After the poll delay the buffer is zeroed again, so the next exchange starts from an
            ' empty reply.
            delay(tempo_poll)


            For k As Int32 = 0 To UBound(messaggio_Buffer)
                messaggio_Buffer(k) = 0
            Next


        End If

        ' Round-trip time in seconds since tempo_messaggio, shown with three decimals; 125 ms
        ' reads as 0.125.
        tempo_comunicazione = Now.TimeOfDay.TotalSeconds - tempo_messaggio

        Form1.txt_tempo_mess.Text = tempo_comunicazione.ToString("0.000")

    End Sub

    ''' <summary>
    ''' Picks the numeric format string for a reading from the product code in dispositivo.disp and
    ''' the input type code dato_ingresso, such as "0.00" for two decimals. Each Case groups product
    ''' codes that share a table, and some entries are refined by an inner test on the exact
    ''' product. The result stays in formato, so an unlisted type or product returns the previous
    ''' call's choice, or Nothing on the first call. "" selects the general format when passed to
    ''' ToString.
    ''' </summary>
    Public Function formattazione(ByVal dato_ingresso As Int32) As String

        Select Case dispositivo.disp

            Case "DAT3014", "DAT3015-I", "DAT3015-V", "DAT3017-I", "DAT3017-V", "DAT3016", "DAT3018"

                If dato_ingresso = 1 Then
                    formato = "0.00"

                End If

                If dato_ingresso = 2 Then

                    formato = "0.00"

                End If

                If dato_ingresso = 3 Then

                    formato = "0.0"

                End If

                ' Type 4 depends on the exact product: one decimal for two codes and three
                ' decimals for two others. The remaining codes of this group keep the previous
                ' format for it.
                If (dispositivo.disp = "DAT3016" Or dispositivo.disp = "DAT3018") And dato_ingresso = 4 Then

                    formato = "0.0"

                End If
                If (dispositivo.disp = "DAT3015-V" Or dispositivo.disp = "DAT3017-V") And dato_ingresso = 4 Then

                    formato = "0.000"

                End If


                If dato_ingresso = 6 Then

                    formato = "0.000"

                End If
                If dato_ingresso = 7 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 8 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 14 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 15 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 16 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 17 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 18 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 19 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 20 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 21 Then

                    formato = "0.0"

                End If

                If dato_ingresso = 23 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 24 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 25 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 26 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 27 Then

                    formato = "0.0"

                End If

                If dato_ingresso = 28 Then

                    formato = "0.0"

                End If


            Case "DAT10017-V", "DAT10017-I", "DAT10015", "DAT10016", "DAT10018", "DAT3015P-I", "DAT3015P-V", "DAT3017P-I", "DAT3017P-V"

                If dato_ingresso = 0 Then

                    formato = ""

                End If

                If dato_ingresso = 1 Then

                    formato = "0.00"

                End If
                If dato_ingresso = 2 Then

                    formato = "0.00"

                End If
                If dato_ingresso = 3 Then

                    formato = "0.00"

                End If

                ' Types 4 and 5 get three decimals for seven of the nine codes in this group; the
                ' other two keep the previous format for those types.
                Select Case dispositivo.disp
                    Case "DAT10015", "DAT10017-I", "DAT10017-V", "DAT3015P-I", "DAT3015P-V", "DAT3017P-I", "DAT3017P-V"
                        If dato_ingresso = 4 Then

                            formato = "0.000"

                        End If
                        If dato_ingresso = 5 Then

                            formato = "0.000"

                        End If

                End Select

                If dato_ingresso = 8 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 9 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 10 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 11 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 12 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 13 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 14 Then

                    formato = "0.0"

                End If
                ' Type 15 has a format only for two codes of this group.
                Select Case dispositivo.disp
                    Case "DAT10016", "DAT10018"
                        If dato_ingresso = 15 Then
                            formato = "0.0"
                        End If
                End Select

            Case "DAT3018-P", "DAT3016-P"

                If dato_ingresso = 0 Then

                    formato = ""

                End If

                If dato_ingresso = 1 Then

                    formato = "0.00"

                End If
                If dato_ingresso = 2 Then

                    formato = "0.00"

                End If
                If dato_ingresso = 3 Then

                    formato = "0.00"

                End If

                If dato_ingresso = 4 Then

                    formato = "0.0"

                End If

                If dato_ingresso = 8 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 9 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 10 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 11 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 12 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 13 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 14 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 15 Then

                    formato = "0.0"

                End If

            Case "DAT10014"

                If dato_ingresso = 1 Then

                    formato = "0.0"

                End If

                If dato_ingresso = 2 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 3 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 4 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 5 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 6 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 7 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 8 Then

                    formato = "0.0"

                End If

            Case "DAT3019", "DAT10019"
                If dato_ingresso = 1 Then
                    formato = "0.0"
                End If

                If dato_ingresso = 2 Then
                    formato = "0.0"
                End If

                If dato_ingresso = 5 Then
                    formato = "0.0"
                End If
                If dato_ingresso = 6 Then
                    formato = "0.0"
                End If
                If dato_ingresso = 7 Then
                    formato = "0.0"
                End If
                If dato_ingresso = 8 Then
                    formato = "0.0"
                End If

            Case "DAT3011", "DAT3012"

                If dato_ingresso = 0 Then

                    formato = ""

                End If
                If dato_ingresso = 1 Then

                    formato = "0.00"

                End If
                If dato_ingresso = 2 Then

                    formato = "0.000"

                End If
                If dato_ingresso = 3 Then

                    formato = "0.000"

                End If
                If dato_ingresso = 7 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 8 Then

                    formato = "0.0"

                End If

                If dato_ingresso = 4 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 5 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 6 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 7 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 8 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 9 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 10 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 11 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 12 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 13 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 14 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 15 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 16 Then

                    formato = "0.0"

                End If
                If dato_ingresso = 17 Then

                    formato = "0.0"

                End If
                ' Type 18 is the only one formatted without decimals.
                If dato_ingresso = 18 Then

                    formato = "0"

                End If

        End Select

        Return formato

    End Function

    ''' <summary>
    ''' Prepares comando for the standard register read of the selected device. It takes the slave
    ''' address from Device.true_add, clears the high bytes, byte count and bite_val payload, and
    ''' sets start and count. Normally the read covers registers 0 to reg_tot - 1; with
    ''' evento_scalatura set it starts at 30 and spans 40 registers, or 8 for one product code. The
    ''' function code is left as the caller set it, and inizializza must already have allocated
    ''' bite_val.
    ''' </summary>
    Public Sub identifica_dispositivo()

        With comando

            ' Any address of 1 or more is taken from the box. Blank, zero, negative or non-numeric
            ' text gives 1, which is also written back to the box; a value above 255 overflows the
            ' Byte field.
            If (Val(Device.true_add.Text.ToString) >= 1) And (Val(Device.true_add.Text.ToString) > 0) Then

                .indirizzo_ter = Val(Device.true_add.Text.ToString)

            Else

                Device.true_add.Text = "1"

                If Taratura.Visible = True Then

                    .indirizzo_ter = 1
                Else
                    .indirizzo_ter = Val(Device.true_add.Text.ToString)
                End If


            End If

            .start_hi_ter = 0
            .n_reg_hi_ter = 0

            .byte_count_ter = 0
            Dim k As Int32
            For k = 0 To 31
                .bite_val(k) = 0
            Next
            ' Outside a scaling event the count is reg_tot from prodotti.xml, so Leggi_file must
            ' have run for the current device.
            If evento_scalatura = False Then
                .start_low_ter = 0
                .n_reg_low_ter = dispositivo.reg_tot
            Else
                If dispositivo.disp <> "DAT3019" Then
                    .start_low_ter = 30
                    .n_reg_low_ter = 40
                Else
                    .start_low_ter = 30
                    .n_reg_low_ter = 8
                End If
            End If
        End With

    End Sub

    ''' <summary>
    ''' Reads one TCP reply into messaggio_Buffer, connecting first if the socket is down. The
    ''' stream's read timeout comes from Form1.time_com in milliseconds, and an empty or zero value
    ''' makes the setter throw. A single Read returns what has arrived, up to numero_bite - 2 bytes.
    ''' Any exception, a time-out included, is swallowed and leaves the buffer as seriale zeroed it,
    ''' so seriale then reports no response.
    ''' </summary>
    Public Sub ricevi_tcp()


        Try
            If tcpClient.Client.Connected = False Then
                tcpClient.Connect(indirizzo_ip, porta_ip)
            End If
            tcpClient.GetStream().ReadTimeout = Val(Form1.time_com.Text)

            tcpClient.GetStream().Read(messaggio_Buffer, 0, comando.numero_bite - 2)


        Catch ex As Exception

            Exit Sub
        End Try


    End Sub

    ''' <summary>
    ''' Sends the first lung_buff + 6 bytes of messageBytes, the MBAP prefix plus the unit id and
    ''' PDU laid out by crea_comando; a function 3 request is 12 bytes. It also records the send
    ''' time for the round-trip display. If the socket is down it tries to connect. On failure it
    ''' shows a message (Italian or English only), sets stop_misura, restores the sender's buttons
    ''' and clicks Chiudi_com, and nothing is written.
    ''' </summary>
    Public Sub invia_tcp(ByVal messageBytes() As Byte)


        If tcpClient.Client.Connected = False Then

            Try
                tcpClient.Client.Connect(indirizzo_ip, porta_ip)
            Catch ex As Exception


                If lingua_i Then
                    MsgBox("Socket non aperto", MsgBoxStyle.Information)
                ElseIf lingua_e Then
                    MsgBox("Socket not open", MsgBoxStyle.Information)
                End If
                stop_misura = True

                If device_send = True Then
                    Device.button_single_poll.Enabled = True


                    If lingua_i Then
                        Device.Button_continuos.Text = "Lettura ciclica"
                    ElseIf lingua_e Then
                        Device.Button_continuos.Text = "Continuos Read"
                    ElseIf lingua_f Then
                        Device.Button_continuos.Text = "Lecture continue"
                    End If

                    Device.button_single_poll.Enabled = True

                End If
                If terminale_send = True Then
                    terminale_comunicazione.send_term.Enabled = True
                    terminale_comunicazione.start_comm.Enabled = True
                    terminale_comunicazione.start_comm.Text = "Start"
                End If
                Form1.Chiudi_com.Enabled = True
                Form1.Chiudi_com.PerformClick()

            End Try


        End If


        ' The write happens only with a live connection, so a failed connect attempt above sends
        ' nothing.
        If tcpClient.Client.Connected = True Then
            Dim enc_invio As System.Text.Encoding = System.Text.Encoding.GetEncoding(28591)


            tcpClient.GetStream.Write(messageBytes, 0, comando.lung_buff + 6)
                tempo_messaggio = 0
                tempo_messaggio = Now.TimeOfDay.TotalSeconds

            End If
    End Sub


    ''' <summary>
    ''' Reads 21 input registers (function 4, start address 4*256 + 179 = 1203) and decodes them
    ''' into the module's _3011 fields. crea_comando builds the request; on serial links seriale
    ''' both sends and receives, while over TCP invia_tcp must send first. In both modes register r
    ''' sits in dati_ricevuti at 3 + 2r (high byte) and 4 + 2r (low byte); registers 14 to 16 are
    ''' not used. After a failed exchange the fields decode from what seriale left, "0" where
    ''' nothing arrived.
    ''' </summary>
    Public Sub leggi_in_3011()
        valore_pup_3011_outan_0 = 0
        valore_pup_3011_outan_1 = 0
        valore_safe_3011_outan_0 = 0
        valore_safe_3011_outan_1 = 0
        contatore0_3011 = 0
        contatore1_3011 = 0
        contatore2_3011 = 0

        frequenza0_3011 = 0
        frequenza0_3011 = 1
        frequenza0_3011 = 2

        reset_cont_3011 = 0

        comando.funzion_ter = 4
        comando.start_hi_ter = 4
        comando.start_low_ter = 179
        comando.n_reg_hi_ter = 0
        comando.n_reg_low_ter = 21

        ' Sets numero_bite to 47 on serial links (5 + 42) or 53 over TCP (11 + 42), which covers
        ' the indexes up to 44 read below.
        crea_comando()
        '--------DATI STATO BOARD 3011 --------

        If abilita_tcp = False Then
            seriale()
            ' Register 0, high byte first: bytes 01 and 2C give 300.
            reset_cont_3011 = Val(dati_ricevuti(3)) * 256 + Val(dati_ricevuti(4))
            frequenza0_3011 = Val(dati_ricevuti(5)) * 256 + Val(dati_ricevuti(6))
            frequenza1_3011 = Val(dati_ricevuti(7)) * 256 + Val(dati_ricevuti(8))
            frequenza2_3011 = Val(dati_ricevuti(9)) * 256 + Val(dati_ricevuti(10))
            If dispositivo.disp = "DAT3012" Then
                frequenza3_3011 = Val(dati_ricevuti(11)) * 256 + Val(dati_ricevuti(12))
            End If

            ' Each counter spans two registers with the low word first: bytes 00 05 00 01 give 5 +
            ' 1 * 65536 = 65541.
            contatore0_3011 = Val(dati_ricevuti(13)) * 256 + Val(dati_ricevuti(14)) + (Val(dati_ricevuti(15)) * 256 + Val(dati_ricevuti(16))) * 65536

            contatore1_3011 = Val(dati_ricevuti(17)) * 256 + Val(dati_ricevuti(18)) + (Val(dati_ricevuti(19)) * 256 + Val(dati_ricevuti(20))) * 65536

            contatore2_3011 = Val(dati_ricevuti(21)) * 256 + Val(dati_ricevuti(22)) + (Val(dati_ricevuti(23)) * 256 + Val(dati_ricevuti(24))) * 65536

            If dispositivo.disp = "DAT3012" Then
                contatore3_3011 = Val(dati_ricevuti(25)) * 256 + Val(dati_ricevuti(26)) + (Val(dati_ricevuti(27)) * 256 + Val(dati_ricevuti(28))) * 65536
            End If
            tipo(1) = Val(dati_ricevuti(29))
            tipo(0) = Val(dati_ricevuti(30))

            ' Registers 17 to 20 are two's-complement 16-bit words: FF FE reads as 65534 and
            ' becomes -2.
            valore_pup_3011_outan_0 = Val(dati_ricevuti(37)) * 256 + Val(dati_ricevuti(38))
            If (valore_pup_3011_outan_0 >= 32768) Then
                valore_pup_3011_outan_0 = valore_pup_3011_outan_0 - 65536
            End If

            valore_pup_3011_outan_1 = Val(dati_ricevuti(39)) * 256 + Val(dati_ricevuti(40))
            If (valore_pup_3011_outan_1 >= 32768) Then
                valore_pup_3011_outan_1 = valore_pup_3011_outan_1 - 65536
            End If
            valore_safe_3011_outan_0 = Val(dati_ricevuti(41)) * 256 + Val(dati_ricevuti(42))
            If (valore_safe_3011_outan_0 >= 32768) Then
                valore_safe_3011_outan_0 = valore_safe_3011_outan_0 - 65536
            End If

            valore_safe_3011_outan_1 = Val(dati_ricevuti(43)) * 256 + Val(dati_ricevuti(44))
            If (valore_safe_3011_outan_1 >= 32768) Then
                valore_safe_3011_outan_1 = valore_safe_3011_outan_1 - 65536
            End If



            '--------DATI STATO BOARD 3011 --------

        Else
            ' Over TCP the frame must be written before seriale runs, because seriale only
            ' receives in this mode.
            invia_tcp(comando.vettore_crc)
            seriale()
            '--------DATI STATO BOARD 3011 --------
            reset_cont_3011 = Val(dati_ricevuti(3)) * 256 + Val(dati_ricevuti(4))
            frequenza0_3011 = Val(dati_ricevuti(5)) * 256 + Val(dati_ricevuti(6))
            frequenza1_3011 = Val(dati_ricevuti(7)) * 256 + Val(dati_ricevuti(8))
            frequenza2_3011 = Val(dati_ricevuti(9)) * 256 + Val(dati_ricevuti(10))
            If dispositivo.disp = "DAT3012" Then

                frequenza3_3011 = Val(dati_ricevuti(11)) * 256 + Val(dati_ricevuti(12))
            End If
            contatore0_3011 = Val(dati_ricevuti(13)) * 256 + Val(dati_ricevuti(14)) + (Val(dati_ricevuti(15)) * 256 + Val(dati_ricevuti(16))) * 65536
            contatore1_3011 = Val(dati_ricevuti(17)) * 256 + Val(dati_ricevuti(18)) + (Val(dati_ricevuti(19)) * 256 + Val(dati_ricevuti(20))) * 65536
            contatore2_3011 = Val(dati_ricevuti(21)) * 256 + Val(dati_ricevuti(22)) + (Val(dati_ricevuti(23)) * 256 + Val(dati_ricevuti(24))) * 65536

            If dispositivo.disp = "DAT3012" Then

                contatore3_3011 = Val(dati_ricevuti(25)) * 256 + Val(dati_ricevuti(26)) + (Val(dati_ricevuti(27)) * 256 + Val(dati_ricevuti(28))) * 65536
            End If
            tipo(1) = Val(dati_ricevuti(29))
            tipo(0) = Val(dati_ricevuti(30))

            valore_pup_3011_outan_0 = Val(dati_ricevuti(37)) * 256 + Val(dati_ricevuti(38))
            If (valore_pup_3011_outan_0 >= 32768) Then
                valore_pup_3011_outan_0 = valore_pup_3011_outan_0 - 65536
            End If

            valore_pup_3011_outan_1 = Val(dati_ricevuti(39)) * 256 + Val(dati_ricevuti(40))
            If (valore_pup_3011_outan_1 >= 32768) Then
                valore_pup_3011_outan_1 = valore_pup_3011_outan_1 - 65536
            End If
            valore_safe_3011_outan_0 = Val(dati_ricevuti(41)) * 256 + Val(dati_ricevuti(42))
            If (valore_safe_3011_outan_0 >= 32768) Then
                valore_safe_3011_outan_0 = valore_safe_3011_outan_0 - 65536
            End If

            valore_safe_3011_outan_1 = Val(dati_ricevuti(43)) * 256 + Val(dati_ricevuti(44))
            If (valore_safe_3011_outan_1 >= 32768) Then
                valore_safe_3011_outan_1 = valore_safe_3011_outan_1 - 65536
            End If


            '--------DATI STATO BOARD 3011 --------
        End If

    End Sub

    ''' <summary>
    ''' Decodes four bytes, most significant first, as an IEEE-754 single. exp carries the sign and
    ''' the top seven exponent bits, the high bit of manth the last exponent bit, and the rest of
    ''' manth, mantm and mantl the 23-bit fraction. The value is (1 + fraction / 2^23) * 2^(exponent
    ''' - 127): 41 20 00 00 gives exponent 130 and fraction 0.25, so 1.25 * 8 = 10. The implicit 1
    ''' is always added, so four zero bytes decode to 2^-127 rather than 0.
    ''' </summary>
    Public Function Calcola_byte_float_32(ByVal exp As Byte, ByVal manth As Byte, ByVal mantm As Byte, ByVal mantl As Byte)

        Dim esponente As Byte
        Dim segno As Byte
        Dim mantissa As UInt32


        segno = Int(exp / 128)
        esponente = ((exp - (segno * 128)) * 2) + Int(manth / 128)

        mantissa = (manth - Int(manth / 128) * 128) * 2 ^ 16 + mantm * 256 + mantl

        valore_float = ((mantissa / 2 ^ 23) + 1) * 2 ^ (esponente - 127)

        If segno = 1 Then
            valore_float = -valore_float
        End If

        Return valore_float


    End Function

    ''' <summary>
    ''' Encodes numero as the four bytes of an IEEE-754 single, left in the valore_*_bite fields;
    ''' only the low fraction byte is returned. For |numero| of 1 or more it finds the largest k
    ''' with |numero| / 2^k &gt;= 1, giving the biased exponent c = 127 + k and a rounded 23-bit
    ''' fraction. Example: 10 gives k = 3, c = 130 and fraction (10 / 8 - 1) * 2^23 = 2097152, which
    ''' packs to 41 20 00 00. Zero yields four zero bytes, and an exception shows its message and
    ''' zeroes them too.
    ''' </summary>
    Public Function Calcola_float_byte(ByVal numero As Double)
        Dim c As Int32 = 0
        Dim k As Int32 = 0

        Dim mantissa_calcolata As Double
        Dim esponente_calcolato As Byte = 0


        Dim esponente_byte, segno As Byte

        valore_mantissa_low_bite = 0
        valore_mantissa_high_bite = 0
        valore_mantissa_medio_bite = 0
        valore_esponente_segno_bite = 0

        Try
            If numero > 0 Then

                segno = 0

            Else
                segno = 1

            End If


            If numero >= 1 Or numero <= -1 Then

                For k = 0 To 127

                    If Math.Abs(numero / (2 ^ k)) >= 1 Then
                        c = k
                    Else

                        Exit For

                    End If
                Next
                c = 127 + (c)
                mantissa_calcolata = (((Math.Abs(numero) / (2 ^ (c - 127))) - 1) * (2 ^ 23))
                mantissa_calcolata = Math.Round(mantissa_calcolata)

            ElseIf (numero > 0 And numero < 1) Or (numero < 0 And numero > -1) Then
                ' Below 1 the loop counts how many doublings stay under 1. For 0.3, doubling once
                ' gives 0.6 but twice gives 1.2, so c = 1 and the exponent is 127 - 2 = 125 (2^-2
                ' = 0.25); the fraction is (0.3 / 0.25 - 1) * 2^23.
                For k = 1 To 127

                    If (Math.Abs(numero) / (1 / 2 ^ k)) < 1 Then
                        c = k

                    Else

                        Exit For

                    End If
                Next
                c = (127 - (c + 1))
                mantissa_calcolata = (((Math.Abs(numero) / (1 / 2 ^ (127 - c))) - 1) * (2 ^ 23))
                mantissa_calcolata = Math.Round(mantissa_calcolata)

            ElseIf numero = 0 Then
                segno = 0
                c = -126
                mantissa_calcolata = 0

            End If

            If numero <> 0 Then

                ' The 8-bit exponent is split across two bytes: its upper seven bits go under the
                ' sign bit, and its lowest bit becomes bit 7 of the high fraction byte. 130 splits
                ' into 65 (41 hex) and 0.
                esponente_byte = Int(c / 2)
                esponente_calcolato = c - esponente_byte * 2

                valore_esponente_segno_bite = segno * 128 + esponente_byte

                ' Conv_int_byte splits the fraction into its three bytes; the top one is then
                ' merged with the exponent's low bit.
                Conv_int_byte(mantissa_calcolata)

                valore_mantissa_high_bite = esponente_calcolato * 128 + valore_high_bite

                valore_mantissa_medio_bite = valore_medio_bite

                valore_mantissa_low_bite = valore_low_bite


            Else
                valore_mantissa_low_bite = 0
                valore_mantissa_high_bite = 0
                valore_mantissa_medio_bite = 0
                valore_esponente_segno_bite = 0

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            valore_mantissa_low_bite = 0
            valore_mantissa_high_bite = 0
            valore_mantissa_medio_bite = 0
            valore_esponente_segno_bite = 0
        End Try

        Return valore_mantissa_low_bite

    End Function

    ''' <summary>
    ''' Same decoding as Calcola_byte_float_32, but the Double result is rounded to four decimals
    ''' before the sign is applied and is kept in valore_float1.
    ''' </summary>
    Public Function Calcola_byte_float(ByVal exp As Byte, ByVal manth As Byte, ByVal mantm As Byte, ByVal mantl As Byte)

        Dim esponente As Byte
        Dim segno As Byte
        Dim mantissa As UInt32


        segno = Int(exp / 128)
        esponente = ((exp - (segno * 128)) * 2) + Int(manth / 128)

        mantissa = (manth - Int(manth / 128) * 128) * 2 ^ 16 + mantm * 256 + mantl

        valore_float1 = ((mantissa / 2 ^ 23) + 1) * 2 ^ (esponente - 127)

        valore_float1 = Math.Round(valore_float1, 4)

        If segno = 1 Then
            valore_float1 = -valore_float1
        End If

        Return valore_float1

    End Function

    ''' <summary>
    ''' Splits a value below 2^24 into high, middle and low bytes by dividing by 65536 and 256,
    ''' leaving them in valore_high_bite, valore_medio_bite and valore_low_bite; 300 gives 0, 1 and
    ''' 44. The middle byte is returned. A Double argument is rounded to the nearest Integer on the
    ''' way in, and values of 2^24 or more overflow the Byte fields.
    ''' </summary>
    Public Function Conv_int_byte(ByVal valore As Integer)

        valore_medio_bite = 0
        valore_low_bite = 0
        valore_high_bite = 0

        valore_high_bite = Int(valore / 65536)
        valore_medio_bite = Int((valore - (valore_high_bite * 65536)) / 256)
        valore_low_bite = valore - (valore_high_bite * 65536) - (valore_medio_bite * 256)

        Return valore_medio_bite
    End Function

    ''' <summary>
    ''' Renders the low 16 bits of valore as "0"/"1" characters, most significant first: 5 gives
    ''' "0000000000000101" and -1 gives sixteen ones. Bits above 15 are ignored, and the text is
    ''' also left in Risultato.
    ''' </summary>
    Public Function dectobin(ByVal valore As Integer) As String

        Risultato = ""

        Dim a As Char

        For i As Int32 = 15 To 0 Step -1

            a = "0"
            If (valore And 2 ^ i) = 2 ^ i Then
                a = "1"
            Else
                a = "0"
            End If
            Risultato = Risultato & a
        Next

        Return Risultato

    End Function


End Module
