' Drives a signal calibrator over one serial port, plus test routines that compare the
' calibrator's output with readings taken from a measuring device. Every calibrator routine
' follows the same order on Seriale_calibratore1. It opens and configures the port if it is
' closed, then sends "REM" through Conf_calys and waits. Next it sends the source range or sensor
' type and then the output value, and finally, for ramps, the ramp parameters and a play command;
' every command is ASCII text ending in a line feed. The test handlers repeat set, wait, read and
' compare against a tolerance, marking Txt_misura red on the first failure. They read values
' either through a Modbus request (comando, crea_comando, seriale, dati_ricevuti) or from the
' Device form's channel labels after clicking Taratura.Button7. The ferma flag is shared between
' the stepping test and its stop button.
Imports System.IO.Ports
Imports System
Imports System.Text
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Runtime.InteropServices

Public Class Form_rampa_calys1200

    ''' <summary>
    ''' Stop request for the stepping test in Btcontrollo_misura_Click. That handler clears it
    ''' before its loop and checks it at the top of each step, and Button7_Click sets it.
    ''' </summary>
    Public ferma As Boolean

    ''' <summary>
    ''' Fills the sensor combo from Taratura.sel_cal and the channel combo with 0 to 7. The sensor
    ''' combo's SelectedIndex is later passed unchanged as tipo_ingr, so the item order in sel_cal
    ''' must match the type codes 0 to 16 used by the Set_ methods.
    ''' </summary>
    Private Sub Form_rampa_calys1200_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The array size is Items.Count - 1 as an upper bound, which gives exactly Count slots, so
        ' CopyTo fills it completely.
        Dim cb_array(Taratura.sel_cal.Items.Count - 1) As Object
        Taratura.sel_cal.Items.CopyTo(cb_array, 0)

        Combo_sens.Items.AddRange(cb_array)
        ' Index 8 is the code that the Set_ methods map to "SOUR:TC:TYPE J". Setting it requires
        ' at least nine items in sel_cal, otherwise the assignment throws
        ' ArgumentOutOfRangeException.
        Combo_sens.SelectedIndex = 8

        ' Channel indexes 0 to 7 select both the Device.Misura_n label and the register offset in
        ' the Modbus reply.
        For i = 0 To 7
            Cb_canale.Items.Add(i.ToString)
        Next
        Cb_canale.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Starts a single linear ramp from inizio to fine over durata. It first puts the source into
    ''' the mode for tipo_ingr with a zero output, then sends RAMP:LOW, RAMP:HIGH, RAMP:TIME and
    ''' RAMP:DELay. Last comes RAMP:PLAY in the direction chosen by the two check boxes. Errors in
    ''' either block are shown in a message box and not rethrown.
    ''' </summary>
    Public Sub Set_rampa_calys(ByVal tipo_ingr As Byte, ByVal inizio As Double, ByVal fine As Double, ByVal durata As Single)
        Dim misura As Single = 0
        Dim comandostringa, tipo_out, tipo_out_unit, val_out, val_rampa As String
        comandostringa = ""
        tipo_out = ""
        tipo_out_unit = ""
        val_out = ""
        val_rampa = ""


        ' The port settings are applied only when the port is closed, because they are assigned
        ' just before Open. A port that is already open keeps the settings it was opened with.
        Try
            If Seriale_calibratore1.IsOpen = False Then
                If Seriale_calibratore1.IsOpen = True Then
                    Seriale_calibratore1.Close()
                End If

                Seriale_calibratore1.PortName = "COM8"
                Seriale_calibratore1.BaudRate = 115200
                Seriale_calibratore1.DataBits = 8           'DATABITS
                Seriale_calibratore1.Encoding = Encoding.ASCII
                Seriale_calibratore1.Parity = Parity.None               'NOPARITY
                Seriale_calibratore1.StopBits = StopBits.One            'ONESTOPBIT
                Seriale_calibratore1.Handshake = Handshake.None         'NOHANDSHAKE
                Seriale_calibratore1.DtrEnable = False                  ' Disabilitazione DTR

                Seriale_calibratore1.Open()
            End If
        Catch ex As Exception
            ' After an error here the method still continues. The second Try tries Open again and
            ' reports any failure there.
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
        End Try


        ' Picks the SCPI keyword and unit for each type code. Codes 0 and 16 are voltage with the
        ' value divided by 1000, code 2 is current multiplied by 1000, codes 3-4 are resistance,
        ' 5-7 are RTD and 8-15 are thermocouple. Unlisted codes leave all four strings empty.
        Select Case tipo_ingr
            Case 0, 16
                tipo_out = "VOLT "
                ' misura is still 0 here, so every branch produces "0" for both val_out and
                ' val_rampa. The ramp methods therefore set a zero output before programming the
                ' ramp.
                val_out = (misura / 1000).ToString()
                tipo_out_unit = "mV"
                val_rampa = misura.ToString
            Case 1
                tipo_out = "VOLT "
                val_out = (misura).ToString()
                tipo_out_unit = "V"
                val_rampa = misura.ToString
            Case 2
                tipo_out = "CURR "
                val_out = (misura * 1000).ToString()
                tipo_out_unit = "mA"
                val_rampa = misura.ToString
            Case 3, 4
                tipo_out = "RES "
                val_out = (misura).ToString()
                tipo_out_unit = "Ohm"
                val_rampa = misura.ToString
            Case 5, 6, 7
                tipo_out = "RTD "
                val_out = (misura).ToString()
                tipo_out_unit = "CEL"
                val_rampa = misura.ToString

            Case 8, 9, 10, 11, 12, 13, 14, 15
                tipo_out = "TC "
                val_out = (misura).ToString()
                tipo_out_unit = "CEL"
                val_rampa = misura.ToString
        End Select

        Try
            ' Remote mode is requested before any source command. The pause passed to delay gives
            ' the instrument time to switch before the next write.
            Conf_calys("REM")
            delay(500) ' messo un delay di attesa dopo il set remote

            If Not Seriale_calibratore1.IsOpen Then
                Seriale_calibratore1.Open()
            End If

            ' The 3000 ms timeouts make a blocked write raise a TimeoutException, which the Catch
            ' below turns into a message box instead of hanging the form.
            Seriale_calibratore1.ReadTimeout = 3000
            Seriale_calibratore1.WriteTimeout = 3000
            Seriale_calibratore1.DiscardOutBuffer()

            ' ImpostaIngresso
            If tipo_ingr = 0 Then comandostringa = "SOUR:VOLT:RANG 100MV" & Chr(10)
            If tipo_ingr = 1 Then comandostringa = "SOUR:VOLT:RANG 10V" & Chr(10)
            If tipo_ingr = 16 Then comandostringa = "SOUR:VOLT:RANG 1V" & Chr(10)
            If tipo_ingr = 2 Then comandostringa = "SOUR:CURR:RANG 0mA" & Chr(10)
            ' With misura at 0 this always takes the 40 ohm, 10 mA range. The thresholds only
            ' matter in Set_valore_calys, where the requested value is used.
            If tipo_ingr = 3 Or tipo_ingr = 4 Then
                If misura < 40 Then
                    comandostringa = "SOUR:RES:RANG 40OHM,10mA" & Chr(10)
                ElseIf misura < 400 Then
                    comandostringa = "SOUR:RES:RANG 400OHM,10mA" & Chr(10)
                ElseIf misura > 400 Then
                    comandostringa = "SOUR:RES:RANG 4000OHM,1mA" & Chr(10)
                End If
            End If

            If tipo_ingr = 5 Or tipo_ingr = 6 Or tipo_ingr = 7 Then
                If tipo_ingr = 5 Then comandostringa = "SOUR:RTD:TYPE Pt100" & Chr(10)
                If tipo_ingr = 6 Then comandostringa = "SOUR:RTD:TYPE Pt1000" & Chr(10)
                If tipo_ingr = 7 Then comandostringa = "SOUR:RTD:TYPE Ni100" & Chr(10)
            End If

            ' For thermocouples the type and the internal reference junction commands are written
            ' inside this block, with a pause after each. comandostringa is left empty, so the
            ' generic write below sends nothing extra for these codes.
            If tipo_ingr = 8 Or tipo_ingr = 9 Or tipo_ingr = 10 Or tipo_ingr = 11 Or tipo_ingr = 12 Or tipo_ingr = 13 Or tipo_ingr = 14 Or tipo_ingr = 15 Then
                If tipo_ingr = 8 Then comandostringa = "SOUR:TC:TYPE J" & Chr(10)
                If tipo_ingr = 9 Then comandostringa = "SOUR:TC:TYPE K" & Chr(10)
                If tipo_ingr = 10 Then comandostringa = "SOUR:TC:TYPE T" & Chr(10)
                If tipo_ingr = 11 Then comandostringa = "SOUR:TC:TYPE R" & Chr(10)
                If tipo_ingr = 12 Then comandostringa = "SOUR:TC:TYPE S" & Chr(10)
                If tipo_ingr = 13 Then comandostringa = "SOUR:TC:TYPE B" & Chr(10)
                If tipo_ingr = 14 Then comandostringa = "SOUR:TC:TYPE N" & Chr(10)
                If tipo_ingr = 15 Then comandostringa = "SOUR:TC:TYPE E" & Chr(10)
                Seriale_calibratore1.DiscardOutBuffer()
                Seriale_calibratore1.Write(comandostringa)
                comandostringa = ""
                delay(50)
                comandostringa = "SOUR:TC:RJUN:TYPE INT" & Chr(10)
                Seriale_calibratore1.DiscardOutBuffer()
                Seriale_calibratore1.Write(comandostringa)
                comandostringa = ""
                delay(50)
            End If

            ' Sends the range or RTD type command chosen above. For codes 0, 1, 2 and 16 this is
            ' the RANG command.
            Seriale_calibratore1.DiscardOutBuffer()
            Seriale_calibratore1.Write(comandostringa)
            comandostringa = ""
            delay(50)
            ' The first value command carries no unit, for example "SOUR:VOLT 0" for code 0.
            comandostringa = "SOUR:" + tipo_out + val_out + Chr(10)
            Seriale_calibratore1.DiscardOutBuffer()
            Seriale_calibratore1.Write(comandostringa)

            comandostringa = ""
            delay(50)

            ' val_rampa was produced with the current culture, so it is parsed back with that same
            ' culture. It is then rewritten with en-US formatting so the decimal separator sent to
            ' the instrument is a period, for example 1,5 in an Italian locale becomes "1.5".
            misura = Double.Parse(val_rampa)
            val_rampa = misura.ToString("G", New System.Globalization.CultureInfo("en-US"))

            ' The second value command adds the unit, for example "SOUR:TC 0 CEL" for a
            ' thermocouple code.
            comandostringa = "SOUR:" + tipo_out + val_rampa + " " + tipo_out_unit + Chr(10)

            Seriale_calibratore1.DiscardOutBuffer()
            Seriale_calibratore1.Write(comandostringa)

            ' The millivolt and 1 V voltage codes get the longer pause (2000 against 800) before
            ' the ramp commands follow.
            If tipo_ingr = 0 Or tipo_ingr = 16 Then
                delay(2000)
            Else
                delay(800)
            End If

            ' Imposto il valore iniziale della rampa
            comandostringa = "RAMP:LOW " + inizio.ToString(System.Globalization.CultureInfo.InvariantCulture) + Chr(10)
            ' The ramp limits and time are formatted with InvariantCulture, so a value of 2.5 is
            ' sent as "2.5" whatever the PC's locale is.
            Seriale_calibratore1.DiscardOutBuffer()
            Seriale_calibratore1.Write(comandostringa)
            delay(100)
            ' Imposto il fondo scala della rampa
            comandostringa = "RAMP:HIGH " + fine.ToString(System.Globalization.CultureInfo.InvariantCulture) + Chr(10)
            Seriale_calibratore1.DiscardOutBuffer()
            Seriale_calibratore1.Write(comandostringa)
            delay(100)
            ' Tempo della rampa
            comandostringa = "RAMP:TIME " + durata.ToString(System.Globalization.CultureInfo.InvariantCulture) + Chr(10)
            Seriale_calibratore1.DiscardOutBuffer()
            Seriale_calibratore1.Write(comandostringa)
            delay(100)
            ' misura holds the reparsed zero at this point, so this sends "RAMP:DELay 0".
            comandostringa = "RAMP:DELay " + misura.ToString() + Chr(10)
            Seriale_calibratore1.DiscardOutBuffer()
            Seriale_calibratore1.Write(comandostringa)
            delay(100)
            ' Genera la rampa
            If Chk_positiva.Checked = True Then
                comandostringa = "RAMP:PLAY UP" + Chr(10)
            End If
            If Chk_negativa.Checked = True Then
                comandostringa = "RAMP:PLAY DOWN" + Chr(10)
            End If
            ' The check box click handlers keep at most one box checked. If neither is checked,
            ' comandostringa still holds the RAMP:DELay command, and that command is written again
            ' here instead of a play command.
            Seriale_calibratore1.DiscardOutBuffer()
            Seriale_calibratore1.Write(comandostringa)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
        End Try

    End Sub


    ''' <summary>
    ''' Works like Set_rampa_calys but programs a cyclic ramp with the CRAMP commands. The low and
    ''' high hold times are durata/1000, the rise and fall times are durata, and the repeat count is
    ''' cicli. The play command also carries cicli.
    ''' </summary>
    Public Sub Set_rampa_ciclica_calys(ByVal tipo_ingr As Byte, ByVal inizio As Double, ByVal fine As Double, ByVal durata As Single, ByVal cicli As Int16)
        Dim misura As Single = 0
        Dim comandostringa, tipo_out, tipo_out_unit, val_out, val_rampa As String
        comandostringa = ""
        tipo_out = ""
        tipo_out_unit = ""
        val_out = ""
        val_rampa = ""


        Try
            If Seriale_calibratore1.IsOpen = False Then
                If Seriale_calibratore1.IsOpen = True Then
                    Seriale_calibratore1.Close()
                End If

                Seriale_calibratore1.PortName = "COM8"
                Seriale_calibratore1.BaudRate = 115200
                Seriale_calibratore1.DataBits = 8           'DATABITS
                Seriale_calibratore1.Encoding = Encoding.ASCII
                Seriale_calibratore1.Parity = Parity.None               'NOPARITY
                Seriale_calibratore1.StopBits = StopBits.One            'ONESTOPBIT
                Seriale_calibratore1.Handshake = Handshake.None         'NOHANDSHAKE
                Seriale_calibratore1.DtrEnable = False                  ' Disabilitazione DTR

                Seriale_calibratore1.Open()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
        End Try


        ' Same mapping as in Set_rampa_calys. misura is 0, so the source is again parked at zero
        ' before the cyclic ramp is programmed.
        Select Case tipo_ingr
            Case 0, 16
                tipo_out = "VOLT "
                val_out = (misura / 1000).ToString()
                tipo_out_unit = "mV"
                val_rampa = misura.ToString
            Case 1
                tipo_out = "VOLT "
                val_out = (misura).ToString()
                tipo_out_unit = "V"
                val_rampa = misura.ToString
            Case 2
                tipo_out = "CURR "
                val_out = (misura * 1000).ToString()
                tipo_out_unit = "mA"
                val_rampa = misura.ToString
            Case 3, 4
                tipo_out = "RES "
                val_out = (misura).ToString()
                tipo_out_unit = "Ohm"
                val_rampa = misura.ToString
            Case 5, 6, 7
                tipo_out = "RTD "
                val_out = (misura).ToString()
                tipo_out_unit = "CEL"
                val_rampa = misura.ToString

            Case 8, 9, 10, 11, 12, 13, 14, 15
                tipo_out = "TC "
                val_out = (misura).ToString()
                tipo_out_unit = "CEL"
                val_rampa = misura.ToString
        End Select

        Try
            ' The same REM, pause and reopen sequence as the linear ramp. Conf_calys only writes
            ' the line and does not read a reply.
            Conf_calys("REM")
            delay(500) ' messo un delay di attesa dopo il set remote

            If Not Seriale_calibratore1.IsOpen Then
                Seriale_calibratore1.Open()
            End If

            Seriale_calibratore1.ReadTimeout = 3000
            Seriale_calibratore1.WriteTimeout = 3000
            Seriale_calibratore1.DiscardOutBuffer()

            ' ImpostaIngresso
            If tipo_ingr = 0 Then comandostringa = "SOUR:VOLT:RANG 100MV" & Chr(10)
            If tipo_ingr = 1 Then comandostringa = "SOUR:VOLT:RANG 10V" & Chr(10)
            If tipo_ingr = 16 Then comandostringa = "SOUR:VOLT:RANG 1V" & Chr(10)
            If tipo_ingr = 2 Then comandostringa = "SOUR:CURR:RANG 0mA" & Chr(10)
            If tipo_ingr = 3 Or tipo_ingr = 4 Then
                If misura < 40 Then
                    comandostringa = "SOUR:RES:RANG 40OHM,10mA" & Chr(10)
                ElseIf misura < 400 Then
                    comandostringa = "SOUR:RES:RANG 400OHM,10mA" & Chr(10)
                ElseIf misura > 400 Then
                    comandostringa = "SOUR:RES:RANG 4000OHM,1mA" & Chr(10)
                End If
            End If

            If tipo_ingr = 5 Or tipo_ingr = 6 Or tipo_ingr = 7 Then
                If tipo_ingr = 5 Then comandostringa = "SOUR:RTD:TYPE Pt100" & Chr(10)
                If tipo_ingr = 6 Then comandostringa = "SOUR:RTD:TYPE Pt1000" & Chr(10)
                If tipo_ingr = 7 Then comandostringa = "SOUR:RTD:TYPE Ni100" & Chr(10)
            End If

            ' The thermocouple type and reference junction commands are sent here and
            ' comandostringa is emptied, exactly as in the linear ramp.
            If tipo_ingr = 8 Or tipo_ingr = 9 Or tipo_ingr = 10 Or tipo_ingr = 11 Or tipo_ingr = 12 Or tipo_ingr = 13 Or tipo_ingr = 14 Or tipo_ingr = 15 Then
                If tipo_ingr = 8 Then comandostringa = "SOUR:TC:TYPE J" & Chr(10)
                If tipo_ingr = 9 Then comandostringa = "SOUR:TC:TYPE K" & Chr(10)
                If tipo_ingr = 10 Then comandostringa = "SOUR:TC:TYPE T" & Chr(10)
                If tipo_ingr = 11 Then comandostringa = "SOUR:TC:TYPE R" & Chr(10)
                If tipo_ingr = 12 Then comandostringa = "SOUR:TC:TYPE S" & Chr(10)
                If tipo_ingr = 13 Then comandostringa = "SOUR:TC:TYPE B" & Chr(10)
                If tipo_ingr = 14 Then comandostringa = "SOUR:TC:TYPE N" & Chr(10)
                If tipo_ingr = 15 Then comandostringa = "SOUR:TC:TYPE E" & Chr(10)
                Seriale_calibratore1.DiscardOutBuffer()
                Seriale_calibratore1.Write(comandostringa)
                comandostringa = ""
                delay(50)
                comandostringa = "SOUR:TC:RJUN:TYPE INT" & Chr(10)
                Seriale_calibratore1.DiscardOutBuffer()
                Seriale_calibratore1.Write(comandostringa)
                comandostringa = ""
                delay(50)
            End If

            ' Writes the voltage or current range or the RTD type command, or nothing for
            ' thermocouples.
            Seriale_calibratore1.DiscardOutBuffer()
            Seriale_calibratore1.Write(comandostringa)
            comandostringa = ""
            delay(50)
            comandostringa = "SOUR:" + tipo_out + val_out + Chr(10)
            Seriale_calibratore1.DiscardOutBuffer()
            Seriale_calibratore1.Write(comandostringa)

            comandostringa = ""
            delay(50)

            ' The current-culture round trip followed by en-US "G" formatting ensures a period
            ' decimal separator in the next command.
            misura = Double.Parse(val_rampa)
            val_rampa = misura.ToString("G", New System.Globalization.CultureInfo("en-US"))

            comandostringa = "SOUR:" + tipo_out + val_rampa + " " + tipo_out_unit + Chr(10)

            Seriale_calibratore1.DiscardOutBuffer()
            Seriale_calibratore1.Write(comandostringa)

            ' The pause depends on the type code in the same way as in the other Set_ methods.
            If tipo_ingr = 0 Or tipo_ingr = 16 Then
                delay(2000)
            Else
                delay(800)
            End If

            ' Imposto il valore iniziale della rampa
            comandostringa = "CRAMP:LOW " + inizio.ToString(System.Globalization.CultureInfo.InvariantCulture) + Chr(10)
            ' CRAMP:LOW and CRAMP:HIGH take the caller's values unchanged, formatted with
            ' InvariantCulture.
            Seriale_calibratore1.DiscardOutBuffer()
            Seriale_calibratore1.Write(comandostringa)
            delay(100)
            ' Imposto il fondo scala della rampa
            comandostringa = "CRAMP:HIGH " + fine.ToString(System.Globalization.CultureInfo.InvariantCulture) + Chr(10)
            Seriale_calibratore1.DiscardOutBuffer()
            Seriale_calibratore1.Write(comandostringa)
            delay(100)
            ' Tempo della rampa


            comandostringa = "CRAMP:LTIMe " + (durata / 1000).ToString(System.Globalization.CultureInfo.InvariantCulture) + Chr(10)
            ' LTIMe and HTIMe get durata divided by 1000, while RTIMe and FTIMe below get durata
            ' itself. For example, durata 5000 sends LTIMe 5, RTIMe 5000, HTIMe 5 and FTIMe 5000.
            Seriale_calibratore1.DiscardOutBuffer()
            Seriale_calibratore1.Write(comandostringa)
            delay(100)
            comandostringa = "CRAMP:RTIMe " + (durata).ToString(System.Globalization.CultureInfo.InvariantCulture) + Chr(10)
            Seriale_calibratore1.DiscardOutBuffer()
            Seriale_calibratore1.Write(comandostringa)
            delay(100)

            comandostringa = "CRAMP:HTIMe " + (durata / 1000).ToString(System.Globalization.CultureInfo.InvariantCulture) + Chr(10)
            Seriale_calibratore1.DiscardOutBuffer()
            Seriale_calibratore1.Write(comandostringa)
            delay(100)
            comandostringa = "CRAMP:FTIMe " + (durata).ToString(System.Globalization.CultureInfo.InvariantCulture) + Chr(10)
            Seriale_calibratore1.DiscardOutBuffer()
            Seriale_calibratore1.Write(comandostringa)
            delay(100)

            ' cicli is formatted with the current culture, which is harmless for an integer such
            ' as 3.
            comandostringa = "CRAMP:REPeat " + (cicli).ToString() + Chr(10)
            Seriale_calibratore1.DiscardOutBuffer()
            Seriale_calibratore1.Write(comandostringa)
            delay(100)

            ' As in the linear ramp, misura is 0 here, so the delay sent is 0.
            comandostringa = "CRAMP:DELay " + misura.ToString() + Chr(10)
            Seriale_calibratore1.DiscardOutBuffer()
            Seriale_calibratore1.Write(comandostringa)
            delay(100)
            ' Genera la rampa
            If Chk_positiva.Checked = True Then
                ' The play command repeats the cycle count after a comma, for example "CRAMP:PLAY
                ' UP, 3".
                comandostringa = "CRAMP:PLAY UP, " + cicli.ToString + Chr(10)
            End If
            If Chk_negativa.Checked = True Then
                comandostringa = "CRAMP:PLAY DOWN, " + cicli.ToString + Chr(10)
            End If
            ' If neither direction box is checked, comandostringa still holds the CRAMP:DELay
            ' command, and that is what gets written.
            Seriale_calibratore1.DiscardOutBuffer()
            Seriale_calibratore1.Write(comandostringa)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
        End Try

    End Sub

    ''' <summary>
    ''' Sets a constant output of numero for type tipo_ingr. It uses the same open, REM, range or
    ''' type, value sequence as the ramp methods, but with the requested value instead of zero.
    ''' Btcontrollo_misura_Click and Button6_Click call it for every test point.
    ''' </summary>
    Public Sub Set_valore_calys(ByVal tipo_ingr As Byte, ByVal numero As Double)

        'Genara un semplice segnale costante
        Dim comandostringa As String = ""
        Dim tipo_out As String = ""
        Dim tipo_out_unit As String = ""
        Dim val_out As String = ""
        Dim val_rampa As String = ""


        Try
            If Seriale_calibratore1.IsOpen = False Then
                If Seriale_calibratore1.IsOpen = True Then
                    Seriale_calibratore1.Close()
                End If

                Seriale_calibratore1.PortName = "COM8"
                Seriale_calibratore1.BaudRate = 115200
                Seriale_calibratore1.DataBits = 8           'DATABITS
                Seriale_calibratore1.Encoding = Encoding.ASCII
                Seriale_calibratore1.Parity = Parity.None               'NOPARITY
                Seriale_calibratore1.StopBits = StopBits.One            'ONESTOPBIT
                Seriale_calibratore1.Handshake = Handshake.None         'NOHANDSHAKE
                Seriale_calibratore1.DtrEnable = False                  ' Disabilitazione DTR

                Seriale_calibratore1.Open()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
        End Try


        ' val_out is scaled per type and formatted with InvariantCulture. For example, code 0 with
        ' 250 gives "0.25" and code 2 with 0.02 gives "20". val_rampa keeps the unscaled value in
        ' the current culture for the second command.
        Select Case tipo_ingr
            Case 0, 16
                tipo_out = "VOLT "
                val_out = (numero / 1000).ToString(System.Globalization.CultureInfo.InvariantCulture)
                tipo_out_unit = "mV"
                val_rampa = numero.ToString
            Case 1
                tipo_out = "VOLT "
                val_out = (numero).ToString(System.Globalization.CultureInfo.InvariantCulture)
                tipo_out_unit = "V"
                val_rampa = numero.ToString
            Case 2
                tipo_out = "CURR "
                val_out = (numero * 1000).ToString(System.Globalization.CultureInfo.InvariantCulture)
                tipo_out_unit = "mA"
                val_rampa = numero.ToString
            Case 3, 4
                tipo_out = "RES "
                val_out = (numero).ToString(System.Globalization.CultureInfo.InvariantCulture)
                tipo_out_unit = "Ohm"
                val_rampa = numero.ToString
            Case 5, 6, 7
                tipo_out = "RTD "
                val_out = (numero).ToString(System.Globalization.CultureInfo.InvariantCulture)
                tipo_out_unit = "CEL"
                val_rampa = numero.ToString

            Case 8, 9, 10, 11, 12, 13, 14, 15
                tipo_out = "TC "
                val_out = (numero).ToString(System.Globalization.CultureInfo.InvariantCulture)
                tipo_out_unit = "CEL"
                val_rampa = numero.ToString
        End Select

        Try
            ' Remote mode is sent on every call, so each test point in the loops repeats it along
            ' with its pause.
            Conf_calys("REM")
            delay(500) ' messo un delay di attesa dopo il set remote

            If Not Seriale_calibratore1.IsOpen Then
                Seriale_calibratore1.Open()
            End If
            Seriale_calibratore1.ReadTimeout = 3000
            Seriale_calibratore1.WriteTimeout = 3000
            Seriale_calibratore1.DiscardOutBuffer()

            ' ImpostaIngresso
            If tipo_ingr = 0 Then comandostringa = "SOUR:VOLT:RANG 100MV" & Chr(10)
            If tipo_ingr = 1 Then comandostringa = "SOUR:VOLT:RANG 10V" & Chr(10)
            If tipo_ingr = 16 Then comandostringa = "SOUR:VOLT:RANG 1V" & Chr(10)
            If tipo_ingr = 2 Then comandostringa = "SOUR:CURR:RANG 0mA" & Chr(10)
            ' The resistance range follows the requested value: 25 uses the 40 ohm range at 10 mA,
            ' 120 the 400 ohm range at 10 mA, and 400 or more the 4000 ohm range at 1 mA.
            If tipo_ingr = 3 Or tipo_ingr = 4 Then
                If numero < 40 Then
                    comandostringa = "SOUR:RES:RANG 40OHM,10mA" & Chr(10)
                ElseIf numero < 400 Then
                    comandostringa = "SOUR:RES:RANG 400OHM,10mA" & Chr(10)
                ElseIf numero >= 400 Then
                    comandostringa = "SOUR:RES:RANG 4000OHM,1mA" & Chr(10)
                End If
            End If

            If tipo_ingr = 5 Or tipo_ingr = 6 Or tipo_ingr = 7 Then
                If tipo_ingr = 5 Then comandostringa = "SOUR:RTD:TYPE Pt100" & Chr(10)
                If tipo_ingr = 6 Then comandostringa = "SOUR:RTD:TYPE Pt1000" & Chr(10)
                If tipo_ingr = 7 Then comandostringa = "SOUR:RTD:TYPE Ni100" & Chr(10)
            End If

            ' The thermocouple type and internal reference junction are re-sent on every call
            ' before the value.
            If tipo_ingr = 8 Or tipo_ingr = 9 Or tipo_ingr = 10 Or tipo_ingr = 11 Or tipo_ingr = 12 Or tipo_ingr = 13 Or tipo_ingr = 14 Or tipo_ingr = 15 Then
                If tipo_ingr = 8 Then comandostringa = "SOUR:TC:TYPE J" & Chr(10)
                If tipo_ingr = 9 Then comandostringa = "SOUR:TC:TYPE K" & Chr(10)
                If tipo_ingr = 10 Then comandostringa = "SOUR:TC:TYPE T" & Chr(10)
                If tipo_ingr = 11 Then comandostringa = "SOUR:TC:TYPE R" & Chr(10)
                If tipo_ingr = 12 Then comandostringa = "SOUR:TC:TYPE S" & Chr(10)
                If tipo_ingr = 13 Then comandostringa = "SOUR:TC:TYPE B" & Chr(10)
                If tipo_ingr = 14 Then comandostringa = "SOUR:TC:TYPE N" & Chr(10)
                If tipo_ingr = 15 Then comandostringa = "SOUR:TC:TYPE E" & Chr(10)
                Seriale_calibratore1.DiscardOutBuffer()
                Seriale_calibratore1.Write(comandostringa)
                comandostringa = ""
                delay(50)
                comandostringa = "SOUR:TC:RJUN:TYPE INT" & Chr(10)
                Seriale_calibratore1.DiscardOutBuffer()
                Seriale_calibratore1.Write(comandostringa)
                comandostringa = ""
                delay(50)
            End If

            ' Sends the range or type command chosen above, which is nothing for thermocouples
            ' because the block cleared it.
            Seriale_calibratore1.DiscardOutBuffer()
            Seriale_calibratore1.Write(comandostringa)
            comandostringa = ""
            delay(50)
            ' Example for code 0 and numero 250: this sends "SOUR:VOLT 0.25".
            comandostringa = "SOUR:" + tipo_out + val_out + Chr(10)
            Seriale_calibratore1.DiscardOutBuffer()
            Seriale_calibratore1.Write(comandostringa)

            comandostringa = ""

            delay(50)
            ' The round trip through the current culture and then en-US "G" turns a value such as
            ' 12,5 into "12.5" for the command.
            numero = Double.Parse(val_rampa)
            val_rampa = numero.ToString("G", New System.Globalization.CultureInfo("en-US"))

            ' The same example continues with "SOUR:VOLT 250 mV", the unscaled value followed by
            ' its unit.
            comandostringa = "SOUR:" + tipo_out + val_rampa + " " + tipo_out_unit + Chr(10)
            Seriale_calibratore1.DiscardOutBuffer()
            Seriale_calibratore1.Write(comandostringa)

            ' The pause lets the output settle before the calling loop reads the device. Voltage
            ' codes 0 and 16 wait longer.
            If tipo_ingr = 0 Or tipo_ingr = 16 Then
                delay(2000)
            Else
                delay(800)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
        End Try

    End Sub

    ''' <summary>
    ''' Reads the ramp fields and starts a single linear ramp.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim inizio As Single
        Dim fine As Single
        Dim durata As Single

        ' Val reads only a period as decimal point, so a comma is turned into a period first;
        ' "1,5" gives 1.5 and empty text gives 0.
        inizio = Val(Txt_inizio.Text.ToString().Replace(",", "."))
        fine = Val(txt_fine.Text.ToString().Replace(",", "."))
        durata = Val(Txt_durata.Text.ToString().Replace(",", "."))
        ' The combo index is passed as the Byte type code. With the default index 8 the ramp is
        ' set up for a type J thermocouple.
        Set_rampa_calys(Combo_sens.SelectedIndex, inizio, fine, durata)

    End Sub

    ''' <summary>
    ''' Writes stato followed by a line feed to the calibrator; callers pass "REM". If the port is
    ''' closed it is opened with whatever settings it currently has. Any failure shows a fixed
    ''' communication error message instead of the exception text.
    ''' </summary>
    Public Sub Conf_calys(ByVal stato As String)
        Dim comandostringa As String = ""

        Try
            ' Opening here does not configure the port. Callers that may find it closed set
            ' PortName and the line settings first.
            If Not Seriale_calibratore1.IsOpen Then
                Seriale_calibratore1.Open()
            End If
            Seriale_calibratore1.ReadTimeout = 3000
            Seriale_calibratore1.WriteTimeout = 3000
            Seriale_calibratore1.DiscardOutBuffer()
            comandostringa = ""

            ' Only the given text plus Chr(10) goes out. No reply is read, so the following pause
            ' is the only synchronisation.
            comandostringa = stato + Chr(10)
            Seriale_calibratore1.DiscardOutBuffer()
            Seriale_calibratore1.Write(comandostringa)
            'Lo uso per mettere il calibratore in rirotno
            delay(100)
        Catch ex As Exception
            ' The exception is swallowed after the message, so the calling Set_ method carries on
            ' with its next writes.
            MsgBox("Errore di comunicazione calibratore", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
        End Try


    End Sub

    ''' <summary>
    ''' Makes the two direction boxes act like a pair of radio buttons: clicking one checks it and
    ''' clears the other, so at most one play direction is selected.
    ''' </summary>
    Private Sub Chk_positiva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_positiva.Click
        Chk_positiva.Checked = True
        Chk_negativa.Checked = False
    End Sub
    ''' <summary>
    ''' Mirror of Chk_positiva_Click, selecting the downward ramp.
    ''' </summary>
    Private Sub Chk_negativa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_negativa.Click
        Chk_positiva.Checked = False
        Chk_negativa.Checked = True
    End Sub


    ''' <summary>
    ''' Stops a running ramp with "RAMP:STOP" after configuring and opening the port and sending
    ''' REM, then closes the port. Button4_Click clicks it before each reading.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim comandostringa As String = ""
        Try
            If Seriale_calibratore1.IsOpen = False Then
                If Seriale_calibratore1.IsOpen = True Then
                    Seriale_calibratore1.Close()
                End If

                Seriale_calibratore1.PortName = "COM8"
                Seriale_calibratore1.BaudRate = 115200
                Seriale_calibratore1.DataBits = 8           'DATABITS
                Seriale_calibratore1.Encoding = Encoding.ASCII
                Seriale_calibratore1.Parity = Parity.None               'NOPARITY
                Seriale_calibratore1.StopBits = StopBits.One            'ONESTOPBIT
                Seriale_calibratore1.Handshake = Handshake.None         'NOHANDSHAKE
                Seriale_calibratore1.DtrEnable = False                  ' Disabilitazione DTR

                Seriale_calibratore1.Open()
            End If

            ' The handler sends REM itself because the port may have been reopened after a
            ' previous Close.
            Conf_calys("REM")
            delay(500)

            comandostringa = "RAMP:STOP" + Chr(10)
            Seriale_calibratore1.DiscardOutBuffer()
            Seriale_calibratore1.Write(comandostringa)
            delay(100)
            ' Closing the port here means the next Set_ call or button goes through the
            ' configure-and-open branch again.
            Seriale_calibratore1.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
        End Try

    End Sub

    ''' <summary>
    ''' Resumes a stopped ramp with "RAMP:CONTinue", using the same open, REM and close sequence as
    ''' Button2_Click.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim comandostringa As String = ""
        Try
            If Seriale_calibratore1.IsOpen = False Then
                If Seriale_calibratore1.IsOpen = True Then
                    Seriale_calibratore1.Close()
                End If

                Seriale_calibratore1.PortName = "COM8"
                Seriale_calibratore1.BaudRate = 115200
                Seriale_calibratore1.DataBits = 8           'DATABITS
                Seriale_calibratore1.Encoding = Encoding.ASCII
                Seriale_calibratore1.Parity = Parity.None               'NOPARITY
                Seriale_calibratore1.StopBits = StopBits.One            'ONESTOPBIT
                Seriale_calibratore1.Handshake = Handshake.None         'NOHANDSHAKE
                Seriale_calibratore1.DtrEnable = False                  ' Disabilitazione DTR

                Seriale_calibratore1.Open()
            End If

            Conf_calys("REM")
            delay(500)

            ' Button4_Click clicks this after each successful reading to let the ramp run on.
            comandostringa = "RAMP:CONTinue" + Chr(10)
            Seriale_calibratore1.DiscardOutBuffer()
            Seriale_calibratore1.Write(comandostringa)
            delay(100)
            Seriale_calibratore1.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
        End Try

    End Sub


    ''' <summary>
    ''' Steps the calibrator from Txt_inizio to txt_fine by txt_step and reads the selected channel
    ''' at each step through a Modbus request. It stops with Txt_misura red when a reading equals
    ''' the previous one, and it can be stopped through Button7 by way of ferma.
    ''' </summary>
    Private Sub Btcontrollo_misura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btcontrollo_misura.Click

        Dim cont As Single
        Dim misura_out, misura_prec As Single
        Dim step_rampa As Single = 0


        Txt_val_generato.Clear()
        Txt_misura.Clear()
        Txt_misura.BackColor = Control.DefaultBackColor

        ' Cleared before the loop so that a stop left over from a previous run does not end this
        ' one at once.
        ferma = False
        'Genero il valroe inziziale della rampa impostandolo con l'incremento appena iniziamo

        step_rampa = CType(txt_step.Text, Double)
        ' CType from text uses the current culture and throws InvalidCastException on empty or
        ' non-numeric fields, so all three boxes must hold numbers.
        cont = CType(Txt_inizio.Text, Double)
        Dim final As Single = CType(txt_fine.Text, Double)


        ' The loop variable is a Single, so the steps accumulate in single precision. For example,
        ' 0 to 10 step 2.5 gives 0, 2.5, 5, 7.5 and 10.
        For val_misura As Single = cont To final Step step_rampa

            ' ferma is checked once per step, so a stop request takes effect before the next value
            ' is set, not during the current one.
            If ferma = True Then
                Exit For
            End If

            ' The loop value is sent as a constant output with the combo index as type code.
            Set_valore_calys(Combo_sens.SelectedIndex, val_misura)
            ' The settling time comes from ritardo_misura through Val, so empty text gives 0.
            delay(Val(ritardo_misura.Text))

            inizializza()
            ' This is a Modbus request to unit 1 with function 4 (read input registers), for 20
            ' registers from address 1, or 21 to 23 so that channels 5 to 7 are in the reply.
            comando.indirizzo_ter = 1
            comando.funzion_ter = 4
            comando.start_low_ter = 1
            comando.start_hi_ter = 0
            comando.n_reg_hi_ter = 0
            comando.n_reg_low_ter = Math.Max(20, 16 + Cb_canale.SelectedIndex)
            crea_comando()
            If comando.rtu Then seriale()

            ' A function 4 reply starts with address, function and byte count. Input register k,
            ' counted from 0 at the start address, therefore sits in bytes 3+2k and 4+2k, high
            ' byte first. Channel n is k=15+n (register 16+n): bytes 33-34 for channel 0, 35-36
            ' for channel 1. Example: bytes 0x01 and 0x2C give 300.
            misura_out = (dati_ricevuti(33 + 2 * Cb_canale.SelectedIndex) * 256) + dati_ricevuti(34 + 2 * Cb_canale.SelectedIndex)

            Txt_misura.AppendText(misura_out.ToString() + vbCrLf)

            ' val_misura equals cont only on the first step, which has no previous reading to
            ' compare with.
            If val_misura <> cont Then
                ' A reading identical to the previous step is taken as a device that is not
                ' following the calibrator. For example, readings 300 then 300 at steps 0 and 5
                ' turn the box red and end the test.
                If misura_prec = misura_out Then
                    Txt_misura.BackColor = Color.Red
                    Exit Sub

                End If
                misura_prec = misura_out
                ' The value appended to Txt_val_generato is the reading itself, the same number
                ' just written to Txt_misura.
                Txt_val_generato.AppendText(misura_prec.ToString() + vbCrLf)
            Else
                misura_prec = misura_out
                Txt_val_generato.AppendText(misura_prec.ToString() + vbCrLf)
            End If

        Next

    End Sub


    ''' <summary>
    ''' Reads the ramp fields and the cycle count and starts a cyclic ramp.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim inizio As Single
        Dim fine As Single
        Dim durata As Single
        Dim cicli As Int16

        inizio = Val(Txt_inizio.Text.ToString().Replace(",", "."))
        fine = Val(txt_fine.Text.ToString().Replace(",", "."))
        durata = Val(Txt_durata.Text.ToString().Replace(",", "."))
        ' Val returns a Double that is converted to Int16 when assigned, so "3" gives 3 and empty
        ' text gives 0.
        cicli = Val(numero_cicli.Text.ToString())
        Set_rampa_ciclica_calys(Combo_sens.SelectedIndex, inizio, fine, durata, cicli)
    End Sub

    ''' <summary>
    ''' Runs a cyclic ramp and checks it by stopping, reading and resuming. It first starts the ramp
    ''' through Button5. Then, for each cycle, it takes Txt_durata readings on the way up and
    ''' Txt_durata + 1 on the way down, each compared with the reading before it. It stops with
    ''' Txt_misura red when two consecutive readings differ by more than txt_toll.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim misura As Single

        ' PerformClick runs Button5_Click at once, so the cyclic ramp is programmed and started
        ' before the pause.
        Button5.PerformClick()
        delay(1000)

        ' The bounds are evaluated once when the loop starts. For example, "2" cycles with "5" in
        ' Txt_durata gives 2 × (5 + 6) = 22 checks.
        For i As Double = 1 To Val(numero_cicli.Text)
            For j As Double = 1 To Val(Txt_durata.Text)
                ' Txt_misura must already hold a number before the first pass, because the
                ' previous reading is taken from its text and CType throws on empty text.
                misura = CType(Txt_misura.Text, Double)
                ' The ramp is stopped so that the output holds still while the device is read.
                ' Button3 resumes it at the end of the pass.
                Button2.PerformClick()
                delay(10)
                ' Clicking Taratura.Button7 refreshes the Device.Misura_n labels used just below.
                Taratura.Button7.PerformClick()
                ' Copies the label for the selected channel into Txt_misura, so the box holds the
                ' newest reading for the next comparison.
                Select Case Cb_canale.SelectedIndex
                    Case 0
                        Txt_misura.Text = Device.Misura_0.Text
                    Case 1
                        Txt_misura.Text = Device.Misura_1.Text
                    Case 2
                        Txt_misura.Text = Device.Misura_2.Text
                    Case 3
                        Txt_misura.Text = Device.Misura_3.Text
                    Case 4
                        Txt_misura.Text = Device.Misura_4.Text
                    Case 5
                        Txt_misura.Text = Device.Misura_5.Text
                    Case 6
                        Txt_misura.Text = Device.Misura_6.Text
                    Case 7
                        Txt_misura.Text = Device.Misura_7.Text
                    Case Else
                        Exit Select
                End Select
                ' Compares consecutive readings. For example, 100 then 103 with a tolerance of 2
                ' differs by 3 and fails, while 101 would pass.
                If Math.Abs(CType(Txt_misura.Text, Single) - misura) > CType(txt_toll.Text, Double) Then
                    Txt_misura.BackColor = Color.Red
                    Exit Sub
                End If
                Txt_misura.BackColor = Color.LawnGreen
                ' Resumes the ramp with RAMP:CONTinue after a passing reading.
                Button3.PerformClick()
            Next

            ' Counts down from Txt_durata to 0 inclusive, so this phase takes one more reading
            ' than the upward phase.
            For f As Double = Val(Txt_durata.Text) To 0 Step -1
                misura = CType(Txt_misura.Text, Double)
                Button2.PerformClick()
                delay(10)
                Taratura.Button7.PerformClick()
                Select Case Cb_canale.SelectedIndex
                    Case 0
                        Txt_misura.Text = Device.Misura_0.Text
                    Case 1
                        Txt_misura.Text = Device.Misura_1.Text
                    Case 2
                        Txt_misura.Text = Device.Misura_2.Text
                    Case 3
                        Txt_misura.Text = Device.Misura_3.Text
                    Case 4
                        Txt_misura.Text = Device.Misura_4.Text
                    Case 5
                        Txt_misura.Text = Device.Misura_5.Text
                    Case 6
                        Txt_misura.Text = Device.Misura_6.Text
                    Case 7
                        Txt_misura.Text = Device.Misura_7.Text
                    Case Else
                        Exit Select
                End Select
                If Math.Abs(CType(Txt_misura.Text, Single) - misura) > CType(txt_toll.Text, Double) Then
                    Txt_misura.BackColor = Color.Red
                    Exit Sub
                End If
                Txt_misura.BackColor = Color.LawnGreen
                Button3.PerformClick()

            Next

        Next

    End Sub

    ''' <summary>
    ''' Tests the device at fixed or random calibrator values. It only acts when the button caption
    ''' matches the expected text. Without random it alternates between the start and end values;
    ''' with random it picks values between them. Each reading is compared with the set value
    ''' against txt_toll, and the test stops red on the first failure.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        Dim Val_cal_min_max As Double
        Dim misura As Double


        Txt_val_generato.Clear()
        Txt_misura.Clear()


        ' Any other caption makes the click do nothing.
        If Button6.Text = "Generatore valore Calys" Then

            If Chk_random.Checked = False Then

                ' The loop runs from 0, so a repetition count of 3 gives 4 passes, each setting
                ' the start value and then the end value.
                For i As Double = 0 To Txt_ripetizione.Text

                    ' Imposto il valore con il quale parto
                    Val_cal_min_max = CType(Txt_inizio.Text, Double)

                    ' A pause before and after each set value gives the instrument and the device
                    ' time to change and settle.
                    delay(1000)

                    Set_valore_calys(Combo_sens.SelectedIndex, Val_cal_min_max)
                    Txt_val_generato.AppendText(Val_cal_min_max.ToString() + vbCrLf)

                    delay(1000)
                    'Leggo Gestione frequenze BL  

                    For j As Double = 0 To txt_n_misure.Text

                        inizializza()
                        ' Requests one input register at address 17 from unit 1. The address does
                        ' not depend on Cb_canale, so this first check reads the same register
                        ' whatever channel is selected.
                        comando.indirizzo_ter = 1
                        comando.funzion_ter = 4
                        comando.start_low_ter = 17
                        comando.start_hi_ter = 0
                        comando.n_reg_hi_ter = 0
                        comando.n_reg_low_ter = 1
                        crea_comando()

                        If comando.rtu Then seriale()

                        ' A single-register function 4 reply has its value in bytes 3 and 4, high
                        ' byte first. For example, 0x00 and 0xFA give 250.
                        misura = (dati_ricevuti(3) * 256) + dati_ricevuti(4)
                        Txt_misura.AppendText(misura.ToString + vbCrLf)
                    Next

                    ' Only the last of the txt_n_misure + 1 readings is compared with the start
                    ' value.
                    If Math.Abs(misura - Val_cal_min_max) > CType(txt_toll.Text, Double) Then
                        Txt_misura.BackColor = Color.Red
                        Exit Sub
                    End If

                    Txt_misura.BackColor = Color.LawnGreen

                    txt_ciclifatti.Text = ""
                    txt_ciclifatti.Text = i.ToString()


                    ' Imposto il valore fondo scala
                    Val_cal_min_max = CType(txt_fine.Text, Double)

                    ' The end value is checked through the Device labels instead of the direct
                    ' Modbus request.
                    delay(1000)

                    Set_valore_calys(Combo_sens.SelectedIndex, Val_cal_min_max)
                    Txt_val_generato.AppendText(Val_cal_min_max.ToString() + vbCrLf)

                    delay(1000)

                    'Scrivo pausa su modbus per non far perdere comunicazione a taratura normale
                    Taratura.Button7.PerformClick()

                    ' Leggo valore persistente


                    For j As Double = 0 To txt_n_misure.Text
                        ' Each click refreshes the Device labels before the selected channel's
                        ' label is read. The loop runs txt_n_misure + 1 times.
                        Taratura.Button7.PerformClick()


                        ' An index outside 0 to 7 leaves misura at its previous value.
                        Select Case Cb_canale.SelectedIndex
                            Case 0
                                misura = CType(Device.Misura_0.Text, Double)
                            Case 1
                                misura = CType(Device.Misura_1.Text, Double)
                            Case 2
                                misura = CType(Device.Misura_2.Text, Double)
                            Case 3
                                misura = CType(Device.Misura_3.Text, Double)
                            Case 4
                                misura = CType(Device.Misura_4.Text, Double)
                            Case 5
                                misura = CType(Device.Misura_5.Text, Double)
                            Case 6
                                misura = CType(Device.Misura_6.Text, Double)
                            Case 7
                                misura = CType(Device.Misura_7.Text, Double)
                            Case Else
                                Exit Select
                        End Select

                        Txt_misura.AppendText(misura.ToString + vbCrLf)
                    Next

                    ' The final reading is appended a second time after the loop, then compared
                    ' with the end value.
                    Txt_misura.AppendText(misura.ToString + vbCrLf)

                    If Math.Abs(misura - Val_cal_min_max) > CType(txt_toll.Text, Double) Then
                        Txt_misura.BackColor = Color.Red
                        Exit Sub
                    End If

                    Txt_misura.BackColor = Color.LawnGreen

                    txt_ciclifatti.Text = ""
                    txt_ciclifatti.Text = i.ToString()

                Next

            Else
                ' This loop starts at 1, so a repetition count of 3 gives exactly 3 random points.
                For i As Double = 1 To Txt_ripetizione.Text

                    ' The random value comes back through the shared valore_random_calys field,
                    ' which the next line reads.
                    genera_numero_random(CType(Txt_inizio.Text, Single), CType(txt_fine.Text, Single))
                    ' Imposto il valore con il quale parto
                    Val_cal_min_max = valore_random_calys


                    delay(1000)

                    Set_valore_calys(Combo_sens.SelectedIndex, Val_cal_min_max)
                    Txt_val_generato.AppendText(Val_cal_min_max.ToString() + vbCrLf)


                    ' The settling time here comes from ritardo_misura instead of a fixed pause.
                    delay(Val(ritardo_misura.Text))
                    'Leggo Gestione frequenze BL  

                    For j As Double = 0 To txt_n_misure.Text
                        Taratura.Button7.PerformClick()

                        Select Case Cb_canale.SelectedIndex
                            Case 0
                                misura = CType(Device.Misura_0.Text, Double)
                            Case 1
                                misura = CType(Device.Misura_1.Text, Double)
                            Case 2
                                misura = CType(Device.Misura_2.Text, Double)
                            Case 3
                                misura = CType(Device.Misura_3.Text, Double)
                            Case 4
                                misura = CType(Device.Misura_4.Text, Double)
                            Case 5
                                misura = CType(Device.Misura_5.Text, Double)
                            Case 6
                                misura = CType(Device.Misura_6.Text, Double)
                            Case 7
                                misura = CType(Device.Misura_7.Text, Double)
                            Case Else
                                Exit Select
                        End Select

                        Txt_misura.AppendText(misura.ToString + vbCrLf)
                    Next

                    ' As in the fixed branch, only the last reading of the inner loop is compared.
                    If Math.Abs(misura - Val_cal_min_max) > CType(txt_toll.Text, Double) Then
                        Txt_misura.BackColor = Color.Red
                        Exit Sub
                    End If

                    Txt_misura.BackColor = Color.LawnGreen

                    txt_ciclifatti.Text = ""
                    txt_ciclifatti.Text = i.ToString()

                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Picks a whole number with Random.Next, stores it in valore_random_calys and also returns it.
    ''' The function has no declared return type, so it returns Object.
    ''' </summary>
    Public Function genera_numero_random(ByVal min As Single, ByVal max As Single)

        'Funzione generata per creare un numero random specificando in ingresso i due numeri minimo e massimo che vuoi
        Dim temp_random As New Random()

        valore_random_calys = 0
        ' The Single bounds are converted to Integer, and Next excludes the upper bound. For
        ' example, min 0 and max 10 gives 0 to 9, and min 5 and max 5 gives 5. Next throws
        ' ArgumentOutOfRangeException if min is greater than max.
        valore_random_calys = temp_random.Next(min, max)

        Return valore_random_calys

    End Function

    ''' <summary>
    ''' Asks the stepping test to stop at its next step by setting ferma. A click while ferma is
    ''' already True changes nothing.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If ferma = False Then
            ferma = True
        End If
    End Sub
End Class
