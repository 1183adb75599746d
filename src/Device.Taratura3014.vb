' Runs a guided manual calibration of a resistance-input device from the bt_tar_3014 button, using
' operator prompts, a bench power supply on COM4 and a multimeter on COM3 that beeps when the run
' ends. The click handler sets up both serial ports, waits for a customer choice and powers the
' device through conf_alim1. It then captures a low and a high resistance point for each of two
' input-type settings, using function-6 commands built by crea_comando. After an optional step
' that programs address, input type, link settings, name, firmware ID, watchdog and delay, it
' reopens the main port and polls once to report the result. conf_alim1 reports failure through
' the shared alim_errore field, which the handler checks after each call.
Partial Public Class Device
    Inherits System.Windows.Forms.Form

    Private alim_errore As Boolean = False

    Private Sub bt_tar_3014_Click(sender As System.Object, e As System.EventArgs) Handles bt_tar_3014.Click
        ' Form1's port may not be one of these. COM3 and COM4 are claimed below by the multimeter
        ' and the supply, and COM5, COM6 and COM8 are refused as well.
        If Form1.SerialPort1.PortName = "COM3" Or Form1.SerialPort1.PortName = "COM4" Or Form1.SerialPort1.PortName = "COM5" Or Form1.SerialPort1.PortName = "COM6" Or Form1.SerialPort1.PortName = "COM8" Then
            MsgBox("Attenzione collegare il dispositivo su una porta COM differente da 3,4,5,6 e 8", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' Settings are applied only while the port is closed, because SerialPort does not accept a
        ' PortName change on an open port. The multimeter port stays closed here, and
        ' mult_beep_3014 opens it when first used.
        If Seriale_multimetro.IsOpen = False Then
            Seriale_multimetro.PortName = "COM3"
            Seriale_multimetro.BaudRate = 9600
            Seriale_multimetro.DataBits = 8
            Seriale_multimetro.Encoding = System.Text.Encoding.ASCII
            Seriale_multimetro.Parity = IO.Ports.Parity.None
            Seriale_multimetro.StopBits = IO.Ports.StopBits.One
            Seriale_multimetro.Handshake = IO.Ports.Handshake.None
        End If
        ' The supply port is opened now so conf_alim1 finds it ready. DtrEnable keeps DTR raised
        ' while it is open.
        If Serialealimentatore.IsOpen = False Then
            Serialealimentatore.PortName = "COM4"
            Serialealimentatore.BaudRate = 2400
            Serialealimentatore.DataBits = 8
            Serialealimentatore.Encoding = System.Text.Encoding.ASCII
            Serialealimentatore.Parity = IO.Ports.Parity.None
            Serialealimentatore.StopBits = IO.Ports.StopBits.One
            Serialealimentatore.Handshake = IO.Ports.Handshake.None
            Serialealimentatore.DtrEnable = True
            Serialealimentatore.Open()
        End If
        ' Clearing these makes sure values from an earlier run do not carry over. Only a True set
        ' after this point enables the name and firmware-ID writes below.
        FRW_3014 = False
        fine_scelta = False
        If Not Sel_cliente_3014.Visible Then   'mostrare form scelta cliente
            Sel_cliente_3014.Visible = True
        End If
        ' Pumps messages so Sel_cliente_3014 stays usable. The loop ends only when fine_scelta
        ' becomes True, and this method never sets it itself.
        While fine_scelta = False
            Application.DoEvents()
        End While
        Dim reply As String = MsgBox("Taratura Manuale " & dispositivo.disp & " versione " & cliente_selezionato.ToString & ", procedere?", MsgBoxStyle.YesNo)
        ' The main port is closed and reopened at speed index 3 before the answer is checked, so a
        ' No answer still leaves it at that speed.
        Form1.Chiudi_com.PerformClick()
        Form1.vel_porta.SelectedIndex = 3
        delay(100)
        Form1.Apri_porta.PerformClick()

        If reply = vbYes Then
            stato_alim = False
            ' The supply is driven in two calls at 24 V: first with False, which sends KOD first,
            ' then with True, which ends with KOE. After each call, alim_errore sends the run to
            ' the final beep if the supply failed.
            conf_alim1(stato_alim, 24)
            If alim_errore Then GoTo skip
            MsgBox("Mettere dispositivo in condizione di INIT,collegare decade al canale 0. Al click su OK, inizierà la programmazione e taratura Resistenza 500 ohm")
            stato_alim = True
            conf_alim1(stato_alim, 24)
            If alim_errore Then GoTo skip
            ' The fixed name string is written first only when FRW_3014 is set, and a
            ' communication error abandons the run.
            If FRW_3014 = True Then
                delay(200)
                Me.name_dev.Text = "<:-)"
                address_comando = 1
                Me.wrt_name.PerformClick()
                delay(200)
                If errore_collaudo_comm = True Then
                    MsgBox("Errore di comunicazione con il dispositivo in test", MsgBoxStyle.Critical)
                    GoTo skip
                End If
            End If
            ' Pass one writes the input type for the model before capturing any points. It uses
            ' index 6 for one model, or index 1 on all four channels for the other.
            Me.true_add.Text = "1"
            Me.button_single_poll.PerformClick()
            delay(200)
            If dispositivo.disp = "DAT3014" Then
                Cmb_inputtype0.SelectedIndex = 6
            ElseIf dispositivo.disp = "DAT10014" Then
                Cmb_inputtype0.SelectedIndex = 1
                Cmb_inputtype1.SelectedIndex = 1
                Cmb_inputtype2.SelectedIndex = 1
                Cmb_inputtype3.SelectedIndex = 1
            End If
            Me.wrt_input.PerformClick()
            MsgBox("Impostare valore 0 ohm")

            'inserimento pt100
            delay(6000)
            ' The 6 s wait gives the operator's new setting time before the command goes out. The
            ' command uses address 1, function 6, start 0 and a low register value of 20 or 21,
            ' depending on the model, for the low point. If the model matches neither string,
            ' n_reg_low_ter keeps its previous value.
            comando.indirizzo_ter = 1
            comando.funzion_ter = 6
            comando.start_hi_ter = 0
            comando.start_low_ter = 0
            comando.n_reg_hi_ter = 0


            If dispositivo.disp = "DAT3014" Then
                comando.n_reg_low_ter = 20
            ElseIf dispositivo.disp = "DAT10014" Then
                comando.n_reg_low_ter = 21
            End If
            crea_comando()

            ' With TCP enabled, the frame goes out through invia_tcp and seriale() still runs
            ' afterwards. In both paths, errore_collaudo_comm then decides whether to abandon the
            ' run.
            If Not abilita_tcp Then
                seriale()
            Else : invia_tcp(comando.vettore_crc)
                seriale()
            End If

            If errore_collaudo_comm = True Then
                MsgBox("Errore di comunicazione con il dispositivo in test", MsgBoxStyle.Critical)
                GoTo skip
            End If

            delay(500)
            MsgBox("Impostare valore 500 ohm")

            'inserimento pt100
            delay(6000)
            ' The high point uses the same frame, but with 30 or 31 in place of 20 or 21.
            comando.indirizzo_ter = 1
            comando.funzion_ter = 6
            comando.start_hi_ter = 0
            comando.start_low_ter = 0
            comando.n_reg_hi_ter = 0

            If dispositivo.disp = "DAT3014" Then
                comando.n_reg_low_ter = 30
            ElseIf dispositivo.disp = "DAT10014" Then
                comando.n_reg_low_ter = 31
            End If

            crea_comando()

            If Not abilita_tcp Then
                seriale()
            Else : invia_tcp(comando.vettore_crc)
                seriale()
            End If
            If errore_collaudo_comm = True Then
                MsgBox("Errore di comunicazione con il dispositivo in test", MsgBoxStyle.Critical)
                GoTo skip
            End If



            ' The device is polled once after pass one, then polled again at address 1 before pass
            ' two.
            Me.button_single_poll.PerformClick()

            Me.true_add.Text = "1"
            Me.button_single_poll.PerformClick()
            delay(200)
            ' Pass two repeats the capture with input index 7 or 2, and the high point now uses
            ' 2000 ohm instead of 500.
            If dispositivo.disp = "DAT3014" Then
                Cmb_inputtype0.SelectedIndex = 7
            ElseIf dispositivo.disp = "DAT10014" Then
                Cmb_inputtype0.SelectedIndex = 2
                Cmb_inputtype1.SelectedIndex = 2
                Cmb_inputtype2.SelectedIndex = 2
                Cmb_inputtype3.SelectedIndex = 2
            End If
            Me.wrt_input.PerformClick()
            MsgBox("Impostare valore 0 ohm")


            'inserimento pt100
            delay(6000)
            comando.indirizzo_ter = 1
            comando.funzion_ter = 6
            comando.start_hi_ter = 0
            comando.start_low_ter = 0
            comando.n_reg_hi_ter = 0

            If dispositivo.disp = "DAT3014" Then
                comando.n_reg_low_ter = 20
            ElseIf dispositivo.disp = "DAT10014" Then
                comando.n_reg_low_ter = 21
            End If

            crea_comando()

            If Not abilita_tcp Then
                seriale()
            Else : invia_tcp(comando.vettore_crc)
                seriale()
            End If
            If errore_collaudo_comm = True Then
                MsgBox("Errore di comunicazione con il dispositivo in test", MsgBoxStyle.Critical)
                GoTo skip
            End If


            delay(500)
            MsgBox("Impostare valore 2000 ohm")

            'inserimento pt100
            delay(6000)
            comando.indirizzo_ter = 1
            comando.funzion_ter = 6
            comando.start_hi_ter = 0
            comando.start_low_ter = 0
            comando.n_reg_hi_ter = 0

            If dispositivo.disp = "DAT3014" Then
                comando.n_reg_low_ter = 30
            ElseIf dispositivo.disp = "DAT10014" Then
                comando.n_reg_low_ter = 31
            End If

            crea_comando()

            If Not abilita_tcp Then
                seriale()
            Else : invia_tcp(comando.vettore_crc)
                seriale()
            End If

            If errore_collaudo_comm = True Then
                MsgBox("Errore di comunicazione con il dispositivo in test", MsgBoxStyle.Critical)
                GoTo skip
            End If

            Me.button_single_poll.PerformClick()
            ' Answering No skips all programming and goes straight to the INIT removal and the
            ' final check.
            Dim reply1 As String = MsgBox("Programmazione Pt100 e parametri di comunicazione, procedere?", MsgBoxStyle.YesNo)
            If reply1 = vbYes Then

                ' None of the address, input, link, watchdog or delay writes in this block is
                ' followed by an errore_collaudo_comm check.
                Me.addr_device.Text = "1"
                address_comando = 1
                Me.wrt_add.PerformClick()
                delay(200)
                If dispositivo.disp = "DAT3014" Then
                    Cmb_inputtype0.SelectedIndex = 0
                ElseIf dispositivo.disp = "DAT10014" Then
                    Cmb_inputtype0.SelectedIndex = 3
                    Cmb_inputtype1.SelectedIndex = 3
                    Cmb_inputtype2.SelectedIndex = 3
                    Cmb_inputtype3.SelectedIndex = 3
                End If
                Me.wrt_input.PerformClick()

                delay(200)
                ' Link settings are chosen by list position in the device's own combo boxes, so
                ' changing the order of their items changes what gets written.
                Me.baud_rate_dev.SelectedIndex = 4
                Me.Parity_dev.SelectedIndex = 0
                Me.modality_dev.SelectedIndex = 1
                Me.Cmb_stop_bit.SelectedIndex = 0
                Me.stop_dev.SelectedIndex = 0

                'INSERIMENTO DI RS CONFIG
                address_comando = 1
                Me.wrt_comm.PerformClick()
                delay(200)
                ' A customer not listed for the model leaves name_dev with its previous text, as
                ' with TALRIVAN on DAT10014.
                If dispositivo.disp = "DAT3014" Then
                    If cliente_selezionato = "GALVANO" Then
                        Me.name_dev.Text = "RTD1"
                    ElseIf cliente_selezionato = "SOLTEZO" Then
                        Me.name_dev.Text = "3014"
                    ElseIf cliente_selezionato = "LANROZA" Or cliente_selezionato = "TALRIVAN" Then
                        Me.name_dev.Text = "3014"
                    End If
                ElseIf dispositivo.disp = "DAT10014" Then
                    If cliente_selezionato = "GALVANO" Then
                        Me.name_dev.Text = "7401"
                    ElseIf cliente_selezionato = "SOLTEZO" Then
                        Me.name_dev.Text = "A014"
                    ElseIf cliente_selezionato = "LANROZA" Then
                        Me.name_dev.Text = "A014"
                    End If
                End If

                ' The name is written even when no branch above matched, in which case name_dev
                ' still holds the fixed string or an earlier text.
                address_comando = 1
                Me.wrt_name.PerformClick()
                delay(200)
                ' The firmware ID is written only when FRW_3014 is set and the first model string
                ' matches. A customer outside the four listed leaves fw_ver_dev unchanged.
                If FRW_3014 = True Then
                    If dispositivo.disp = "DAT3014" Then
                        If cliente_selezionato = "GALVANO" Then
                            Me.fw_ver_dev.Text = "101H"
                        ElseIf cliente_selezionato = "SOLTEZO" Then
                            Me.fw_ver_dev.Text = "SS04"
                        ElseIf cliente_selezionato = "LANROZA" Then
                            Me.fw_ver_dev.Text = "D301"
                        ElseIf cliente_selezionato = "TALRIVAN" Then
                            Me.fw_ver_dev.Text = "TALRIVAN"
                        End If
                        address_comando = 1
                        Me.wrt_ID_frmw.PerformClick()
                        delay(200)
                        If errore_collaudo_comm = True Then
                            MsgBox("Errore di comunicazione con il dispositivo in test", MsgBoxStyle.Critical)
                            ' Exit Sub here returns without the multimeter beep that the skip path
                            ' gives.
                            Exit Sub
                        End If
                    End If
                End If
                ' Watchdog "10" and delay "1" are written as text from the form fields, each at
                ' address 1.
                Me.wdt_timer_dev.Text = "10"
                address_comando = 1
                Me.wrt_wdt.PerformClick()
                delay(200)
                Me.delay_dev.Text = "1"
                address_comando = 1
                Me.wrt_del.PerformClick()
            End If

            MsgBox("Rimuovere INIT")
            Dim n_porta As String = Form1.porta.SelectedItem
            ' The port is reopened at speed index 5 for the final poll. The verdict depends on
            ' problema as it stands after that poll.
            Form1.Chiudi_com.PerformClick()
            delay(500)
            Form1.vel_porta.SelectedIndex = 5
            Form1.Apri_porta.PerformClick()

            stop_misura = False
            Me.button_single_poll.PerformClick()
            If problema = False Then
                MsgBox("Taratura completata")
            Else : MsgBox("Taratura errata")
            End If
        ElseIf reply = vbNo Then
            GoTo skip
        End If

skip:
        ' Every GoTo skip, including the No answer, ends here, so the operator always hears the
        ' meter unless the firmware-ID error path exits first.
        mult_beep_3014()
    End Sub


    Sub mult_beep_3014()
        Try
            ' The 3 s write timeout turns a missing meter into an exception, which is shown in a
            ' message box. ":SYST:BEEP" is a SCPI system command, and the 1 s pause lets the meter
            ' act on it before returning.
            Seriale_multimetro.WriteTimeout = 3000
            If Seriale_multimetro.IsOpen = False Then Seriale_multimetro.Open()

            Dim strcommand As String = ":SYST:BEEP" & vbCrLf
            Seriale_multimetro.DiscardOutBuffer()
            Seriale_multimetro.Write(strcommand)
            delay(1000)
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' The branches read the shared stato_alim rather than the Stato parameter, and the handler
    ''' sets stato_alim to the same value it passes in. No reply is ever read from the supply, so
    ''' success only means the writes did not throw or time out.
    ''' </summary>
    Public Sub conf_alim1(ByVal Stato As Boolean, ByVal Volt As Byte)
        Dim command As String = ""
        ' Reset on entry so a failure from the previous call cannot abort this one.
        alim_errore = False
        Try
            If Serialealimentatore.IsOpen = False Then Serialealimentatore.Open()

            Serialealimentatore.ReadTimeout = 3000
            Serialealimentatore.WriteTimeout = 3000

            ' KOD is sent only on the call made with stato_alim False, before the other commands.
            If Not stato_alim Then
                command = ""
                command = "KOD" & vbCr
                Serialealimentatore.DiscardInBuffer()
                Serialealimentatore.DiscardOutBuffer()
                Serialealimentatore.Write(command)
                delay(500)
            End If

            command = ""
            Serialealimentatore.DiscardInBuffer()
            Serialealimentatore.DiscardOutBuffer()
            ' Each command is preceded by discarding both buffers and followed by a fixed pause,
            ' which is the only pacing between commands.
            command = "SI" & " " & "0.40" & vbCr
            Serialealimentatore.Write(command)
            delay(1000)

            command = ""
            Serialealimentatore.DiscardInBuffer()
            Serialealimentatore.DiscardOutBuffer()
            ' Volt is a Byte, so only whole volts from 0 to 255 fit. For example, Volt 24 gives
            ' "SV 24.00" followed by a carriage return.
            command = "SV" & " " & Volt.ToString & ".00" & vbCr
            Serialealimentatore.Write(command)
            delay(500)

            ' KOE is sent only on the call made with stato_alim True, after the SI and SV
            ' commands.
            If stato_alim Then
                Serialealimentatore.DiscardInBuffer()
                Serialealimentatore.DiscardOutBuffer()
                command = ""
                command = "KOE" & vbCr
                Serialealimentatore.Write(command)
                delay(500)
            End If
        Catch err As Exception
            ' A failure shows a message and sets alim_errore for the caller to check.
            alim_errore = True
            MsgBox("Errore comunicazione alimentatore", MsgBoxStyle.Critical)
            Exit Sub
        End Try
    End Sub

End Class
