' Drives the calibration hardware from the Taratura form: it configures the serial port of
' whichever calibrators are checked, sends the selected input type and value, reads back the
' ambient or cold-junction reading, and opens or closes relay channels on a switch unit. On the
' scelta_mcal200 path, preset_cal sends a setup frame and then PutCalVal sends the scaled value.
' Both fill the shared id_name, comando_cal and data1-data4 fields, run calcola_crc_cal on them
' and pass crc_cal to PutCal200, so those fields must be final before each CRC call.
' uso_microcal200 and uso_additel are set when a value is sent, and they decide which reader
' Button5_Click uses later.
Option Explicit On
Option Strict On

Imports System
Imports System.IO.Ports
Imports System.Text


Partial Public Class Taratura
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends the setup frame for input type tipo, then the value itself through PutCalVal. Each
    ''' case writes all six shared frame fields before the CRC is computed. A tipo above 16 matches
    ''' no case, so whatever those fields last held is sent again.
    ''' </summary>
    Public Sub preset_cal(ByVal tipo As Byte, ByVal valore As Double)

        ' A type 0 request above 200 is handled as type 16, the same rule PutCalVal applies, so
        ' the setup frame and the value frame agree. For example, tipo 0 with valore 250 sends the
        ' case 16 frame.
        If tipo = 0 And valore > 200 Then tipo = 16

        Select Case tipo

            Case 0

                id_name = CByte(1)
                comando_cal = CByte(128)
                data1 = CByte(0)
                data2 = CByte(0)
                data3 = CByte(0)
                data4 = CByte(0)

            Case 1

                id_name = CByte(1)
                comando_cal = CByte(128)
                data1 = CByte(2)
                data2 = CByte(0)
                data3 = CByte(0)
                data4 = CByte(0)

            Case 2

                id_name = CByte(1)
                comando_cal = CByte(128)
                data1 = CByte(3)
                data2 = CByte(0)
                data3 = CByte(0)
                data4 = CByte(0)

            Case 3

                id_name = CByte(1)
                comando_cal = CByte(128)
                data1 = CByte(4)
                data2 = CByte(0)
                data3 = CByte(0)
                data4 = CByte(0)

            Case 4

                id_name = CByte(1)
                comando_cal = CByte(128)
                data1 = CByte(5)
                data2 = CByte(0)
                data3 = CByte(0)
                data4 = CByte(0)

            Case 5

                id_name = CByte(1)
                comando_cal = CByte(128)
                data1 = CByte(9) 'J
                data2 = CByte(15)
                data3 = CByte(0)
                data4 = CByte(64)

            Case 6

                id_name = CByte(1)
                comando_cal = CByte(128)
                data1 = CByte(9) 'K
                data2 = CByte(23)
                data3 = CByte(0)
                data4 = CByte(64)

            Case 7

                id_name = CByte(1)
                comando_cal = CByte(128)
                data1 = CByte(9)
                data2 = CByte(25) '(E)
                data3 = CByte(0)
                data4 = CByte(64)

            Case 8

                id_name = CByte(1)
                comando_cal = CByte(128)
                data1 = CByte(8) '(S)
                data2 = CByte(0)
                data3 = CByte(0)
                data4 = CByte(64)

            Case 9

                id_name = CByte(1)
                comando_cal = CByte(128)
                data1 = CByte(8)
                data2 = CByte(1) '(R)
                data3 = CByte(0)
                data4 = CByte(64)

            Case 10

                id_name = CByte(1)
                comando_cal = CByte(128)
                data1 = CByte(8)
                data2 = CByte(2) '(B)
                data3 = CByte(0)
                data4 = CByte(64)

            Case 11

                id_name = CByte(1)
                comando_cal = CByte(128)
                data1 = CByte(8)
                data2 = CByte(4) 'T
                data3 = CByte(0)
                data4 = CByte(64)

            Case 12

                id_name = CByte(1)
                comando_cal = CByte(128)
                data1 = CByte(8)
                data2 = CByte(5) '(N)
                data3 = CByte(0)
                data4 = CByte(64)

            Case 13

                id_name = CByte(1)
                comando_cal = CByte(128)
                data1 = CByte(8)
                data2 = CByte(6) '(C)
                data3 = CByte(0)
                data4 = CByte(64)

            Case 14

                id_name = CByte(1)
                comando_cal = CByte(128)
                data1 = CByte(8)
                data2 = CByte(9) '(L)
                data3 = CByte(0)
                data4 = CByte(64)

            Case 15

                id_name = CByte(1)
                comando_cal = CByte(128)
                data1 = CByte(8)
                data2 = CByte(10) '(U)
                data3 = CByte(0)
                data4 = CByte(64)

            Case 16 'mV

                id_name = CByte(1)
                comando_cal = CByte(128)
                data1 = CByte(1)
                data2 = CByte(0)
                data3 = CByte(0)
                data4 = CByte(0)


        End Select

        ' The CRC must be computed from the final data1-data4 values, and crc_cal is passed
        ' through CShort for PutCal200.
        calcola_crc_cal(data1, data2, data3, data4)
        PutCal200(id_name, comando_cal, data1, data2, data3, data4, CShort(crc_cal))
        ' When ver_strum is shown, the value and type are read again from misura_calibratore and
        ' sel_cal instead of the parameters. Otherwise the parameters are kept in valore_in_cal
        ' and tipo_in_cal.
        If ver_strum.Visible = True Then
            PutCalVal(Val(misura_calibratore.Text.ToString), CByte(sel_cal.SelectedIndex))
        Else
            valore_in_cal = valore
            ' tipo is already promoted here, so 250 with type 0 is stored as type 16.
            tipo_in_cal = tipo
            PutCalVal(valore_in_cal, tipo_in_cal)
        End If

    End Sub

    ''' <summary>
    ''' Sets Seriale_calibratore, closed first, for the Microcal 200 on cmb_com_mcal.
    ''' </summary>
    Private Sub porta_microcal()
        ' Closing first lets the port name and settings be changed. This method only configures
        ' the port and does not open it. If cmb_com_mcal has no selection, SelectedItem is Nothing
        ' and ToString throws, which Button4_Click catches.
        If Seriale_calibratore.IsOpen Then Seriale_calibratore.Close()
        Seriale_calibratore.PortName = cmb_com_mcal.SelectedItem.ToString
        Seriale_calibratore.BaudRate = 9600
        Seriale_calibratore.DataBits = 8
        Seriale_calibratore.Encoding = System.Text.Encoding.GetEncoding(28591)

        Seriale_calibratore.Parity = Parity.None
        Seriale_calibratore.StopBits = StopBits.One
        Seriale_calibratore.Handshake = Handshake.None
        Seriale_calibratore.DtrEnable = False
    End Sub

    ''' <summary>
    ''' Sends the value in misura_calibratore to each calibrator whose option is checked, one block
    ''' after another. Each block configures its own port, sends the value and closes the port.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Dim x As Double = 0

        ' Val reads the leading number with a dot as the decimal separator, so "12.5 V" gives
        ' 12.5, and empty or non-numeric text gives 0.
        x = Val(misura_calibratore.Text.ToString)

        If scelta_mcal200.Checked = True Then

            ' This flag, together with uso_additel, picks the reader used by Button5_Click.
            uso_microcal200 = True

            Try

                porta_microcal()

            Catch err As Exception
                MsgBox(err.Message)
                Exit Sub
            End Try

            ' sel_cal needs a selection in each block; with SelectedIndex -1 nothing is sent.
            If sel_cal.SelectedIndex < 0 Then Exit Sub
            preset_cal(CByte(sel_cal.SelectedIndex), x)
            ' preset_cal has sent both frames by this point, so the port stays closed until the
            ' next click.
            Seriale_calibratore.Close()

        End If

        If scelta_calys1200.Checked = True Then

            uso_microcal200 = False

            Try

                If Seriale_calibratore.IsOpen Then Seriale_calibratore.Close()
                Seriale_calibratore.PortName = cmb_com_calys.SelectedItem.ToString
                ' This branch uses 115200 baud and ASCII text, unlike the 9600-baud settings of
                ' the other two branches.
                Seriale_calibratore.BaudRate = 115200
                Seriale_calibratore.DataBits = 8
                Seriale_calibratore.Encoding = System.Text.Encoding.ASCII

                Seriale_calibratore.Parity = Parity.None
                Seriale_calibratore.StopBits = StopBits.One
                Seriale_calibratore.Handshake = Handshake.None
                Seriale_calibratore.DtrEnable = False

            Catch err As Exception
                MsgBox(err.Message)
                Exit Sub

            End Try

            If sel_cal.SelectedIndex < 0 Then Exit Sub
            ' The value is sent between a REM and a LOC command, with a 500 ms pause on each side
            ' of Set_calys.
            Conf_calys("REM")

            delay(500)
            Set_calys(x, CByte(sel_cal.SelectedIndex))
            delay(500)
            Conf_calys("LOC")

            Seriale_calibratore.Close()

        End If

        If scelta_additel.Checked = True Then

            uso_microcal200 = False
            ' uso_microcal200 is cleared so that Button5_Click takes the read_additel branch.
            uso_additel = True

            Try

                If Seriale_additel.IsOpen Then Seriale_additel.Close()
                Seriale_additel.PortName = cmb_com_additel.SelectedItem.ToString
                Seriale_additel.BaudRate = 9600
                Seriale_additel.DataBits = 8
                Seriale_additel.Encoding = System.Text.Encoding.UTF8

                Seriale_additel.Parity = Parity.None
                Seriale_additel.StopBits = StopBits.One
                Seriale_additel.Handshake = Handshake.None
                Seriale_additel.DtrEnable = False

            Catch err As Exception
                MsgBox(err.Message)
                Exit Sub

            End Try

            If sel_cal.SelectedIndex < 0 Then Exit Sub
            Set_additel(x, CByte(sel_cal.SelectedIndex))
            delay(500)
            Seriale_additel.Close()

        End If

    End Sub

    ''' <summary>
    ''' Encodes numero as a 32-bit two's-complement count, with the most significant byte in data1,
    ''' after scaling it by a fixed power of ten for the input type. It then sends the count to id 1
    ''' with command 129.
    ''' </summary>
    Public Sub PutCalVal(ByVal numero As Double, ByVal tipo_ingr As Byte)

        'conversione numero a 32 bit

        If tipo_ingr = 0 And numero > 200 Then tipo_ingr = 16

        ' Scale per type: types 0 and 3 by 1000, types 1 and 2 by 10000, types 4 and 16 by 100,
        ' and types 5 to 15 by 10. A type above 16 is not scaled. For example, type 5 with 123.4
        ' gives 1234.
        Select Case tipo_ingr

            Case 0              '0
                numero = numero * 1000
            Case 1              '1
                numero = numero * 10000
            Case 2              '2
                numero = numero * 10000
            Case 3              '3
                numero = numero * 1000
            Case 4              '4
                numero = numero * 100
            Case 5              '5
                numero = numero * 10
            Case 6              '6
                numero = numero * 10
            Case 7              '7
                numero = numero * 10
            Case 8              '8
                numero = numero * 10
            Case 9              '9
                numero = numero * 10
            Case 10              '10
                numero = numero * 10
            Case 11              '11
                numero = numero * 10
            Case 12              '12
                numero = numero * 10
            Case 13              '13
                numero = numero * 10
            Case 14              '14
                numero = numero * 10
            Case 15              '15
                numero = numero * 10
            Case 16
                numero = numero * 100
        End Select

        ' Halves round away from zero, so a scaled value of 123.5 becomes 124 and -2.5 becomes -3.
        numero = Math.Round(numero, MidpointRounding.AwayFromZero)

        If numero < 0 Then

            ' Adding 2^32 gives the two's-complement pattern: -126 becomes 4294967170, which is
            ' sent as the bytes 255, 255, 255, 130.
            numero = 4294967296 - (Math.Abs(numero))

            ' data1 is the most significant byte. numero is already rounded to a whole count, so
            ' -125.7 is sent as the pattern for -126. The value must stay below 2^32, or CByte
            ' throws on data1.
            data1 = CByte(Int(numero / (Math.Pow(2, 24))))
            data2 = CByte(Int((numero - data1 * Math.Pow(2, 24)) / Math.Pow(2, 16)))
            data3 = CByte(Int((numero - (data1 * Math.Pow(2, 24) + data2 * Math.Pow(2, 16))) / Math.Pow(2, 8)))
            data4 = CByte(Int(numero - (data1 * Math.Pow(2, 24) + data2 * Math.Pow(2, 16) + data3 * Math.Pow(2, 8))))

        Else

            ' Each byte is the quotient left after the higher bytes are subtracted. For example,
            ' 1234 gives data1 0, data2 0, data3 4 and data4 210, since 4 × 256 + 210 = 1234. A
            ' scaled value of 2^32 or more makes data1 exceed 255, and CByte throws.
            data1 = CByte(Int(numero / (Math.Pow(2, 24))))
            data2 = CByte(Int((numero - data1 * Math.Pow(2, 24)) / Math.Pow(2, 16)))
            data3 = CByte(Int((numero - (data1 * Math.Pow(2, 24) + data2 * Math.Pow(2, 16))) / Math.Pow(2, 8)))
            data4 = CByte(Int(numero - (data1 * Math.Pow(2, 24) + data2 * Math.Pow(2, 16) + data3 * Math.Pow(2, 8))))


        End If


        calcola_crc_cal(data1, data2, data3, data4)

        ' Unlike preset_cal, the id and command are literals here rather than the shared id_name
        ' and comando_cal fields, which are left unchanged.
        PutCal200(1, 129, data1, data2, data3, data4, CShort(crc_cal))

    End Sub

    ''' <summary>
    ''' Shows the reading from the calibrator chosen by the last send in Button4_Click, with
    ''' uso_microcal200 and uso_additel picking the branch. If both flags are True, no branch
    ''' matches and the label stays empty.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        MisuraCJC_cal.Text = ""

        If uso_microcal200 = True And uso_additel = False Then
            GetTamb()
            MisuraCJC_cal.Text = valore_tamb.ToString + " °C"

        ElseIf uso_microcal200 = False And uso_additel = False Then

            read_calys()

            ' misura_calys is shown as read, with no unit appended.
            MisuraCJC_cal.Text = misura_calys

        ElseIf uso_microcal200 = False And uso_additel = True Then

            read_additel()
            MisuraCJC_cal.Text = valore_tamb.ToString + " °C"

        End If

    End Sub

    ''' <summary>
    ''' Sends a fixed series of frames to id 1, then builds the reading from the
    ''' controllo1-controllo4 bytes, stores it in valore_tamb and returns it. Each frame reuses the
    ''' shared fields, so every CRC is computed right after its fields are set and before its
    ''' PutCal200 call.
    ''' </summary>
    Public Function GetTamb() As Single

        id_name = CByte(1)
        comando_cal = CByte(130)
        data1 = CByte(1)
        data2 = CByte(0)
        data3 = CByte(0)
        data4 = CByte(0)

        calcola_crc_cal(data1, data2, data3, data4)
        PutCal200(id_name, comando_cal, data1, data2, data3, data4, CShort(crc_cal))

        id_name = CByte(1)
        comando_cal = CByte(128)
        data1 = CByte(8)
        data2 = CByte(1) '(R)
        data3 = CByte(0)
        data4 = CByte(192)

        calcola_crc_cal(data1, data2, data3, data4)
        PutCal200(id_name, comando_cal, data1, data2, data3, data4, CShort(crc_cal))

        id_name = CByte(1)
        comando_cal = CByte(128)
        data1 = CByte(8)
        data2 = CByte(1) '(R)
        data3 = CByte(0)
        data4 = CByte(0)

        calcola_crc_cal(data1, data2, data3, data4)
        PutCal200(id_name, comando_cal, data1, data2, data3, data4, CShort(crc_cal))

        id_name = CByte(1)
        comando_cal = CByte(128)
        data1 = CByte(8)
        data2 = CByte(1) '(R)
        data3 = CByte(0)
        data4 = CByte(192)

        calcola_crc_cal(data1, data2, data3, data4)
        PutCal200(id_name, comando_cal, data1, data2, data3, data4, CShort(crc_cal))


        id_name = CByte(1)
        comando_cal = CByte(1)
        data1 = CByte(8)
        data2 = CByte(1) '(R)
        data3 = CByte(0)
        data4 = CByte(192)

        calcola_crc_cal(data1, data2, data3, data4)

        ' The 1 s pause falls after the CRC is computed and before the command 1 frame is sent,
        ' whose reply bytes are decoded next.
        delay(1000)

        PutCal200(id_name, comando_cal, data1, data2, data3, data4, CShort(crc_cal))
        ' controllo1 is the most significant byte and the count is in hundredths, so the bytes 0,
        ' 0, 9, 196 give 2500 and therefore 25.0.
        valore_tamb = CSng(((controllo1 * Math.Pow(2, 24)) + (controllo2 * Math.Pow(2, 16)) + (controllo3 * Math.Pow(2, 8)) + controllo4) / 100)
        ' A result below 1 is multiplied by 100, so a count of 50, first read as 0.5, is shown as
        ' 50.
        If (valore_tamb < 1) Then valore_tamb = valore_tamb * 100

        ' The closing command 130 frame has data1 set to 0, where the opening one had 1.
        id_name = CByte(1)
        comando_cal = CByte(130)
        data1 = CByte(0)
        data2 = CByte(0)
        data3 = CByte(0)
        data4 = CByte(0)

        calcola_crc_cal(data1, data2, data3, data4)
        PutCal200(id_name, comando_cal, data1, data2, data3, data4, CShort(crc_cal))

        Return valore_tamb

    End Function

    Public Sub Switch(ByVal Contatti As String, ByVal banco As Byte)

        Try

            If Not Seriale_switch.IsOpen Then
                ' Opens the serial port.
                Seriale_switch.Open()
            End If

            ' Reads and writes time out after 3 s each. A write that times out throws, and the
            ' Catch reports it.
            Seriale_switch.ReadTimeout = 3000
            Seriale_switch.WriteTimeout = 3000

            Dim stringa As String = ""
            Dim contatto As Boolean = False
            Dim lettura As String

            If banco = 0 Then

                For i As Integer = 1 To Len(Contatti)

                    ' Digits fall to Case Else and send nothing. Only on an A or C are the two
                    ' characters before it taken as the channel, so each letter must stand at
                    ' position 3 or later.
                    Dim carattere As String = Mid(Contatti, i, 1)

                    Select Case carattere

                        Case "A" 'Apertura contatti

                            lettura = Mid(Contatti, i - 2, 2)
                            stringa = "rout:open (@1" & lettura & ")" & vbCrLf
                            contatto = True

                        Case "C"

                            lettura = Mid(Contatti, i - 2, 2)
                            stringa = "rout:close (@1" & lettura & ")" & vbCrLf
                            contatto = True

                        Case Else

                    End Select

                    'scrittura comando su unita`

                    If contatto Then

                        ' A failed write ends the call with the error box.
                        Seriale_switch.Write(stringa)

                    End If


                    ' The 8 ms pause runs for every character, digits included, so a 60-character
                    ' string adds about 480 ms of delay calls.
                    contatto = False
                    delay(8)

                Next

            End If

            If banco = 1 Then

                For i As Integer = 1 To Len(Contatti)

                    Dim carattere As String = Mid(Contatti, i, 1)

                    Select Case carattere

                        Case "A" 'Apertura contatti

                            lettura = Mid(Contatti, i - 2, 2)
                            stringa = "rout:open (@2" & lettura & ")" & vbCrLf
                            contatto = True

                        Case "C"

                            lettura = Mid(Contatti, i - 2, 2)
                            stringa = "rout:close (@2" & lettura & ")" & vbCrLf
                            contatto = True

                        Case Else

                    End Select

                    'scrittura comando su unita`

                    If contatto Then

                        Seriale_switch.Write(stringa)

                    End If


                    contatto = False
                    delay(8)

                Next

            End If

            Seriale_switch.Close()

        Catch ex As Exception

            ' Any failure in opening, writing or parsing shows this same message and returns
            ' without rethrowing.
            MsgBox("Errore di comunicazione unità switch", MsgBoxStyle.Critical)

        End Try

    End Sub

    ''' <summary>
    ''' Index 0 opens channels 01 to 20 on both banks and index 1 closes them; any other index does
    ''' nothing. Bank 0 is fully switched before bank 1.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        If select_chan.SelectedIndex = 0 Then

            Switch("01A02A03A04A05A06A07A08A09A10A11A12A13A14A15A16A17A18A19A20A", CByte(0))
            Switch("01A02A03A04A05A06A07A08A09A10A11A12A13A14A15A16A17A18A19A20A", CByte(1))

        ElseIf select_chan.SelectedIndex = 1 Then

            Switch("01C02C03C04C05C06C07C08C09C10C11C12C13C14C15C16C17C18C19C20C", CByte(0))
            Switch("01C02C03C04C05C06C07C08C09C10C11C12C13C14C15C16C17C18C19C20C", CByte(1))

        End If


    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        ' Runs the single-poll handler of the Device form's default instance, passing this form as
        ' the sender.
        My.Forms.Device.button_single_poll_Click(Me, System.EventArgs.Empty)

    End Sub

    Private Sub avvia_taratura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles avvia_taratura.Click

        start_taratura()

    End Sub

End Class
