''' <summary>
''' Lets the user set a new address, serial line settings and an input or output type for the model
''' named in dispositivo.disp, then write them to the device or read them back. Load fills the
''' option lists and picks defaults per model, and the mode handler keeps the parity list in step
''' with ASCII or RTU. The write button builds up to three Modbus frames in turn in the shared
''' comando structure: the address, the input type filled in by programma_input, then the packed
''' line settings. Each frame goes through crea_comando and Device.controlla_dispositivo before it
''' is sent. The read button hands the typed address to the Device form and runs its single poll.
''' </summary>
Public Class Prog_comm_par

    ''' <summary>
    ''' Fills every option list from fixed values, so the position of an item, not its text, is what
    ''' b_edit_Click later encodes. The defaults depend on dispositivo.disp, which must be set
    ''' before the form loads.
    ''' </summary>
    Private Sub Prog_comm_par_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        inizializza()
        Label7.Text = ""
        Label7.Text = "Nota: Scrittura: eseguire solo in INIT" & vbCrLf & "Lettura: Impostare COM ed eseguire fuori da INIT"
        'inserite varie opzioni fisiche di comunicazione seriale
        cmb_baud.Items.Clear()
        cmb_baud.Items.Add("2400")
        cmb_baud.Items.Add("4800")
        cmb_baud.Items.Add("9600")
        cmb_baud.Items.Add("19200")
        cmb_baud.Items.Add("38400")
        cmb_baud.Items.Add("57600")
        cmb_baud.Items.Add("115200")
        ' Index 2 is 9600 and index 4 is 38400. b_edit_Click encodes the baud rate as index plus
        ' 1, so the defaults send 3 for DAT3019 and 5 for the other models.
        If dispositivo.disp = "DAT3019" Then
            cmb_baud.SelectedIndex = 2
        Else
            cmb_baud.SelectedIndex = 4
        End If
        cmb_modo.Items.Clear()
        cmb_modo.Items.Add("ASCII")
        cmb_modo.Items.Add("RTU")
        ' Moving the index from -1 to 1 raises cmb_modo_SelectedIndexChanged, which already fills
        ' cmb_par with the RTU list. The block below builds the same list, so cmb_par starts with
        ' the RTU entries either way.
        cmb_modo.SelectedIndex = 1
        If cmb_modo.SelectedItem = "RTU" Then
            cmb_par.Items.Clear()
            cmb_par.Items.Add("None 1 stop bit")
            cmb_par.Items.Add("Odd 1 stop bit")
            cmb_par.Items.Add("Even 1 stop bit")
            cmb_par.Items.Add("None 2 stop bit")
        Else
            cmb_par.Items.Clear()
            cmb_par.Items.Add("Mark")
            cmb_par.Items.Add("Odd")
            cmb_par.Items.Add("Even")
            cmb_par.Items.Add("Space")
        End If
        ' Only the index is encoded: 0 adds nothing to the settings byte, 1 adds 0x20, 2 adds 0x10
        ' and 3 adds 0x30.
        cmb_par.SelectedIndex = 0
        cmb_nbit.Items.Clear()
        cmb_nbit.Items.Add("7")
        cmb_nbit.Items.Add("8")
        ' Index 0 is 7 bits and index 1 is 8 bits. The index is multiplied by 8 when encoded, so
        ' the default adds 8.
        cmb_nbit.SelectedIndex = 1
        cmb_stop.Items.Clear()
        cmb_stop.Items.Add("1")
        cmb_stop.Items.Add("2")
        ' Defaults to 2 stop bits. The choice is encoded only for DAT3024ISO and DAT10024, the two
        ' models for which the box is shown.
        cmb_stop.SelectedIndex = 1
        Select Case dispositivo.disp
            Case "DAT3024ISO", "DAT10024"
                cmb_stop.Visible = True
                Label6.Visible = True
            Case Else
                cmb_stop.Visible = False
                Label6.Visible = False
        End Select
        Select Case dispositivo.disp
            Case "DAT10014", "DAT10015", "DAT10016", "DAT10017-I", "DAT10017-V", "DAT10018", "DAT10019", "DAT3015P-I", "DAT3015P-V", "DAT3016-P", "DAT3017P-I", "DAT3017P-V", "DAT3018-P", "DAT3019", "DAT3014", "DAT3016", "DAT3018", "DAT3011", "DAT3012", "DAT3022", "DAT3024", "DAT3024ISO", "DAT10024", "DAT3010", "DAT1485", "DAT3025", "DAT2016", "DAT2014", "DAT2015"
                ' Copies the items of the Device form's input type list, so Device.Cmb_inputtype0
                ' must already hold the list for this model. The selected index becomes the input
                ' code that programma_input translates, so the order of those items must match the
                ' tables there.
                Dim mycoll(Device.Cmb_inputtype0.Items.Count - 1) As Object
                Device.Cmb_inputtype0.Items.CopyTo(mycoll, 0)
                cmb_analog.Items.AddRange(mycoll)
                ' These two models start on the second entry and the rest on the first.
                If dispositivo.disp = "DAT3019" Or dispositivo.disp = "DAT10019" Then
                    cmb_analog.SelectedIndex = 1
                Else
                    cmb_analog.SelectedIndex = 0
                End If
                cmb_analog.Visible = True
                ' These four models take the output branch of programma_input, where the selected
                ' index sets a bit for each output channel.
                If dispositivo.disp = "DAT3022" Or dispositivo.disp = "DAT3024" Or dispositivo.disp = "DAT10024" Or dispositivo.disp = "DAT3024ISO" Then
                    Label8.Text = "Output"
                Else
                    Label8.Text = "Input"
                End If
                Label8.Visible = True
            Case Else
                cmb_analog.Visible = False
                Label8.Visible = False
        End Select
        ' This default is the value b_edit_Click writes to register 6 unless the user changes it.
        If dispositivo.disp = "DAT3019" Then
            txt_add.Text = "20"
        Else
            txt_add.Text = "1"
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the parity list for the new mode and returns to the first entry, so any earlier
    ''' parity choice is dropped. Both lists have four entries and are encoded by index alone, so
    ''' Mark in ASCII sends the same bits as None 1 stop bit in RTU.
    ''' </summary>
    Private Sub cmb_modo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_modo.SelectedIndexChanged
        If cmb_modo.SelectedItem = "RTU" Then
            cmb_par.Items.Clear()
            cmb_par.Items.Add("None 1 stop bit")
            cmb_par.Items.Add("Odd 1 stop bit")
            cmb_par.Items.Add("Even 1 stop bit")
            cmb_par.Items.Add("None 2 stop bit")
        Else
            cmb_par.Items.Clear()
            cmb_par.Items.Add("Mark")
            cmb_par.Items.Add("Odd")
            cmb_par.Items.Add("Even")
            cmb_par.Items.Add("Space")
        End If
        cmb_par.SelectedIndex = 0


    End Sub

    ''' <summary>
    ''' Writes up to three frames, all sent to the current address in address_comando: the new
    ''' address, then the input type, then the line settings. Each frame is sent only when controllo
    ''' is True after the device check and the port is open. Otherwise the method ends and the later
    ''' frames are not sent. A half-second delay follows each send.
    ''' </summary>
    Private Sub b_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_edit.Click
        Dim add As UInt16
        Dim temp As UInt16
        ' A zero address is treated as 1, and because address_comando itself is changed, code that
        ' reads it later also sees 1.
        If address_comando = 0 Then address_comando = 1

        With comando
            ' Every frame in this method keeps this target; the new address written first is not
            ' used to reach the device afterwards.
            .indirizzo_ter = address_comando
            ' Val returns 0 for non-numeric text, which the range check then rejects. A fraction
            ' is rounded when stored in the UInt16, and text outside 0 to 65535 is clamped to
            ' that range, which the check then rejects.
            add = Math.Min(Math.Max(Val(txt_add.Text.ToString), 0), 65535)
            ' These bounds are the Modbus slave address range. Example: the text 300 gives add
            ' 300, and the write stops here before anything is sent.
            If add < 1 Or add > 247 Then
                If lingua_i Then
                    MsgBox("Errore: indirizzo deve essere incluso tra 1 e 247", MsgBoxStyle.Exclamation)
                Else
                    ' When the Italian flag is off, the English flag is set before the message, so
                    ' later messages that test it show in English.
                    lingua_e = True
                    MsgBox("Error: address must be from 1 up to 247", MsgBoxStyle.Exclamation)
                End If
                Exit Sub
            End If
            ' First frame: function 6 writes the single register 0x0006, with the new address as
            ' the low byte and 0 as the high byte.
            .funzion_ter = &H6
            .start_hi_ter = &H0
            .start_low_ter = &H6
            .n_reg_hi_ter = &H0
            .n_reg_low_ter = add
            ' crea_comando turns the fields above into the frame, and the device check then sets
            ' controllo. When controllo is False, nothing is sent and the method ends without a
            ' message.
            crea_comando()
            Device.controlla_dispositivo()
            If controllo Then
                ' With the port closed nothing is sent and stop_misura is raised. The message
                ' appears only if one of the two language flags is set.
                If Form1.SerialPort1.IsOpen <> True Then
                    If lingua_i = True Then
                        MsgBox("Porta Com non aperta", MsgBoxStyle.Information)
                    ElseIf lingua_e = True Then
                        MsgBox("Port not open", MsgBoxStyle.Information)
                    End If
                    stop_misura = True
                    Exit Sub
                Else
                    seriale()
                    delay(500)
                    temp = 0
                    ' With no selection, as when the list is hidden, programma_input is skipped.
                    ' In that case no line here changes the fields set for the address write
                    ' before the next crea_comando.
                    If cmb_analog.SelectedIndex >= 0 Then
                        temp = cmb_analog.SelectedIndex
                        programma_input(temp)
                    End If
                    ' Second frame, built from the fields that programma_input filled in.
                    crea_comando()
                    Device.controlla_dispositivo()
                    If controllo Then
                        If Form1.SerialPort1.IsOpen <> True Then
                            If lingua_i = True Then
                                MsgBox("Porta Com non aperta", MsgBoxStyle.Information)
                            ElseIf lingua_e = True Then
                                MsgBox("Port not open", MsgBoxStyle.Information)
                            End If
                            stop_misura = True
                            Exit Sub
                        Else
                            seriale()
                            delay(500)
                            temp = 0
                            'determine baud rate addres and program
                            If dispositivo.disp <> "DAT3011" And dispositivo.disp <> "DAT3012" Then
                                ' Builds the settings byte: bits 0-2 hold the baud code, bit 3 the
                                ' data bits, bits 4-5 the parity, bit 6 the mode and, on two
                                ' models, bit 7 the stop bits. Example: 38400 (index 4) gives 5, 8
                                ' bits adds 8, RTU adds 0x40 and parity index 0 adds 0, so 0x4D.
                                ' With 2 stop bits on DAT3024ISO it becomes 0xCD.
                                temp = (cmb_baud.SelectedIndex + 1)

                                temp = temp + (cmb_nbit.SelectedIndex) * 8
                                temp = temp + (cmb_modo.SelectedIndex) * &H40

                                If cmb_par.SelectedIndex = 0 Then temp += &H0
                                If cmb_par.SelectedIndex = 1 Then temp += &H20
                                If cmb_par.SelectedIndex = 2 Then temp += &H10
                                If cmb_par.SelectedIndex = 3 Then temp += &H30

                                ' Only these two models encode the stop bit. For the other models
                                ' the hidden box is ignored.
                                If dispositivo.disp = "DAT3024ISO" Or dispositivo.disp = "DAT10024" Then
                                    If cmb_stop.SelectedIndex = 0 Then temp += &H0
                                    If cmb_stop.SelectedIndex = 1 Then temp += &H80
                                End If
                                .funzion_ter = &H6
                                .start_hi_ter = &H0
                                ' Third frame for most models: function 6 to register 0x0005, with
                                ' the settings byte as the low byte.
                                .start_low_ter = &H5
                                .n_reg_hi_ter = &H0
                                .n_reg_low_ter = temp
                            Else
                                ' DAT3011 and DAT3012 build the same byte but write it to a
                                ' different register and position.
                                temp = (cmb_baud.SelectedIndex + 1)

                                temp = temp + (cmb_nbit.SelectedIndex) * 8
                                temp = temp + (cmb_modo.SelectedIndex) * &H40

                                If cmb_par.SelectedIndex = 0 Then temp += &H0
                                If cmb_par.SelectedIndex = 1 Then temp += &H20
                                If cmb_par.SelectedIndex = 2 Then temp += &H10
                                If cmb_par.SelectedIndex = 3 Then temp += &H30
                                ' On these two models parity index 1 adds 0x80 on top of 0x20, so
                                ' it contributes 0xA0, and no stop bit is encoded.
                                If cmb_par.SelectedIndex = 0 Then temp += &H0
                                If cmb_par.SelectedIndex = 1 Then temp += &H80
                                .funzion_ter = &H6
                                .start_hi_ter = &H0
                                ' Register 0x0012 gets the settings byte as the high byte and 1 as
                                ' the low byte. Example: 9600 (code 3), 8 bits and RTU with parity
                                ' index 0 give 0x4B, so the value written is 0x4B01.
                                .start_low_ter = &H12
                                .n_reg_hi_ter = temp
                                .n_reg_low_ter = &H1
                            End If
                            crea_comando()
                            Device.controlla_dispositivo()
                            If controllo Then
                                ' Only the last write honours abilita_tcp. In TCP mode the old
                                ' client socket is closed and a new connection is made for this
                                ' one frame. Any exception from close, connect or send is caught
                                ' and reported, and the write stops there.
                                If abilita_tcp = False Then
                                    seriale()
                                    delay(500)
                                Else
                                    Try
                                        tcpClient.Client.Close()
                                        tcpClient = New Net.Sockets.TcpClient
                                        delay(200)
                                        tcpClient.Client.Connect(indirizzo_ip, porta_ip)
                                        invia_tcp(comando.vettore_crc)
                                    Catch ex As Exception
                                        If lingua_i = True Then
                                            MsgBox("Socket non aperto", MsgBoxStyle.Information)
                                        Else
                                            MsgBox("Socket not open", MsgBoxStyle.Information)
                                        End If
                                        Exit Sub
                                    End Try
                                    delay(500)
                                    seriale()
                                End If
                                ' Reads the settings back after the last write. This is skipped
                                ' if the TCP send failed.
                                Device.button_single_poll_Click(Me, EventArgs.Empty)
                            End If
                        End If
                    End If
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Translates one list index, input, into the device's own configuration code for each channel
    ''' and stores the matching write in comando's fields; it sends nothing itself. Codes go into
    ''' the shared impostazione array, and an index that a table does not list leaves that channel
    ''' at 0. The function, register and packing depend on dispositivo.disp, and models with no case
    ''' leave comando unchanged.
    ''' </summary>
    Sub programma_input(ByVal input As Byte)
        Dim i As Integer
        Dim impost(8) As Integer

        ' Clears channels 0 to 7 first, so any channel a branch does not reach is packed as 0.
        For i = 0 To 7
            impostazione(i) = 0
            impost(i) = 0
        Next i
        With comando
            Select Case dispositivo.disp
                ' Multi-channel models: every input channel gets the same code. The codes are
                ' written with function 0x10 starting at register 0x000A, four bits per channel.
                Case "DAT10014", "DAT10015", "DAT10016", "DAT10017-I", "DAT10017-V", "DAT10018", "DAT10019", "DAT3015P-I", "DAT3015P-V", "DAT3016-P", "DAT3017P-I", "DAT3017P-V", "DAT3018-P", "DAT3019"
                    For i = 0 To dispositivo.n_analog_i - 1
                        impost(i) = input
                        Select Case dispositivo.disp
                            ' Indexes 0-3 map to codes 0-3 and indexes 4-11 map to 8-15, so codes
                            ' 4-7 are skipped.
                            Case "DAT10016", "DAT10018", "DAT3016-P", "DAT3018-P"
                                If impost(i) = 0 Then impostazione(i) = &H0
                                If impost(i) = 1 Then impostazione(i) = &H1
                                If impost(i) = 2 Then impostazione(i) = &H2
                                If impost(i) = 3 Then impostazione(i) = &H3
                                If impost(i) = 4 Then impostazione(i) = &H8
                                If impost(i) = 5 Then impostazione(i) = &H9
                                If impost(i) = 6 Then impostazione(i) = &HA
                                If impost(i) = 7 Then impostazione(i) = &HB
                                If impost(i) = 8 Then impostazione(i) = &HC
                                If impost(i) = 9 Then impostazione(i) = &HD
                                If impost(i) = 10 Then impostazione(i) = &HE
                                If impost(i) = 11 Then impostazione(i) = &HF
                            ' Index 1 gives 4 on channels 0-3 and 5 on channels 4 and up.
                            Case "DAT10015"
                                If impost(i) = 0 Then impostazione(i) = &H0
                                If i < 4 Then
                                    If impost(i) = 1 Then impostazione(i) = &H4
                                ElseIf i > 3 Then
                                    If impost(i) = 1 Then impostazione(i) = &H5
                                End If
                            ' Index 1 gives 5 on the -I models and 4 on the -V models. On
                            ' DAT3015P-I and DAT3015P-V the loop stops at channel 4, so channels
                            ' 4-7 stay 0 whatever n_analog_i says.
                            Case "DAT10017-I", "DAT3015P-I", "DAT3017P-I"
                                If i = 4 And dispositivo.disp = "DAT3015P-I" Then Exit For
                                If impost(i) = 0 Then impostazione(i) = &H0
                                If impost(i) = 1 Then impostazione(i) = &H5
                            Case "DAT10017-V", "DAT3015P-V", "DAT3017P-V"
                                If i = 4 And dispositivo.disp = "DAT3015P-V" Then Exit For
                                If impost(i) = 0 Then impostazione(i) = &H0
                                If impost(i) = 1 Then impostazione(i) = &H4
                            ' This table is not in order: indexes 3-6 give 5-8, while indexes 7
                            ' and 8 give 3 and 4.
                            Case "DAT10014", "DAT10019", "DAT3019"
                                If impost(i) = 0 Then impostazione(i) = &H0
                                If impost(i) = 1 Then impostazione(i) = &H1
                                If impost(i) = 2 Then impostazione(i) = &H2
                                If impost(i) = 3 Then impostazione(i) = &H5
                                If impost(i) = 4 Then impostazione(i) = &H6
                                If impost(i) = 5 Then impostazione(i) = &H7
                                If impost(i) = 6 Then impostazione(i) = &H8
                                If impost(i) = 7 Then impostazione(i) = &H3
                                If impost(i) = 8 Then impostazione(i) = &H4
                        End Select
                    Next i
                    If dispositivo.disp = "DAT10016" Or dispositivo.disp = "DAT3016-P" Then
                        impost(4) = &H0
                        impost(5) = &H0
                        impost(6) = &H0
                        impost(7) = &H0
                    End If
                    ' One register of two bytes carries four channels.
                    .funzion_ter = &H10
                    .start_hi_ter = &H0
                    .start_low_ter = &HA
                    .n_reg_hi_ter = &H0
                    .n_reg_low_ter = &H1
                    .byte_count_ter = &H2
                    ' Each byte holds two channels, with the odd channel in the high nibble.
                    ' Example: on DAT10016 index 4 gives code 8 on every channel, so bite_val(1)
                    ' and bite_val(0) are both 0x88.
                    .bite_val(1) = (impostazione(1) * 16) + impostazione(0)
                    .bite_val(0) = (impostazione(3) * 16) + impostazione(2)
                    ' Eight-channel models, and DAT10016 and DAT3016-P whatever their count, write
                    ' a second register that carries channels 4-7.
                    If dispositivo.n_analog_i = 8 Or dispositivo.disp = "DAT10016" Or dispositivo.disp = "DAT3016-P" Then
                        .n_reg_low_ter = &H2
                        .byte_count_ter = &H4
                        .bite_val(3) = (impostazione(5) * 16) + impostazione(4)
                        .bite_val(2) = (impostazione(7) * 16) + impostazione(6)
                    End If

                ' Single-setting models use a one-based index here. Indexes 1-6 give 0x17-0x1C, 7
                ' gives 8 and 8 gives 7; any other index writes 0 to register 0x000A.
                Case "DAT3014"
                    impost(0) = input + 1
                    If impost(0) = 1 Then impostazione(0) = &H17
                    If impost(0) = 2 Then impostazione(0) = &H18
                    If impost(0) = 3 Then impostazione(0) = &H19
                    If impost(0) = 4 Then impostazione(0) = &H1A
                    If impost(0) = 5 Then impostazione(0) = &H1B
                    If impost(0) = 6 Then impostazione(0) = &H1C
                    If impost(0) = 7 Then impostazione(0) = &H8
                    If impost(0) = 8 Then impostazione(0) = &H7
                    .funzion_ter = &H6
                    .start_hi_ter = &H0
                    .start_low_ter = &HA
                    .n_reg_hi_ter = &H0
                    .n_reg_low_ter = impostazione(0)
                ' Indexes 1-4 give codes 1-4 and 5-12 give 0x0E-0x15; any other index writes 0.
                Case "DAT3016", "DAT3018"
                    impost(0) = input + 1
                    If impost(0) = 1 Then impostazione(0) = &H1
                    If impost(0) = 2 Then impostazione(0) = &H2
                    If impost(0) = 3 Then impostazione(0) = &H3
                    If impost(0) = 4 Then impostazione(0) = &H4
                    If impost(0) = 5 Then impostazione(0) = &HE
                    If impost(0) = 6 Then impostazione(0) = &HF
                    If impost(0) = 7 Then impostazione(0) = &H10
                    If impost(0) = 8 Then impostazione(0) = &H11
                    If impost(0) = 9 Then impostazione(0) = &H12
                    If impost(0) = 10 Then impostazione(0) = &H13
                    If impost(0) = 11 Then impostazione(0) = &H14
                    If impost(0) = 12 Then impostazione(0) = &H15
                    .funzion_ter = &H6
                    .start_hi_ter = &H0
                    .start_low_ter = &HA
                    .n_reg_hi_ter = &H0
                    .n_reg_low_ter = impostazione(0)
                ' Only channel 0 takes the index, and its code equals the index for 0-18. Register
                ' 0x04C0 gets channel 1's code, which is always 0 here, as the high byte and
                ' channel 0's code as the low byte.
                Case "DAT3011"
                    For i = 0 To dispositivo.n_analog_i - 1
                        If i = 0 Then impost(i) = input
                        If impost(i) = 0 Then impostazione(i) = &H0
                        If impost(i) = 1 Then impostazione(i) = &H1
                        If impost(i) = 2 Then impostazione(i) = &H2
                        If impost(i) = 3 Then impostazione(i) = &H3
                        If impost(i) = 4 Then impostazione(i) = &H4
                        If impost(i) = 5 Then impostazione(i) = &H5
                        If impost(i) = 6 Then impostazione(i) = &H6
                        If impost(i) = 7 Then impostazione(i) = &H7
                        If impost(i) = 8 Then impostazione(i) = &H8
                        If impost(i) = 9 Then impostazione(i) = &H9
                        If impost(i) = 10 Then impostazione(i) = &HA
                        If impost(i) = 11 Then impostazione(i) = &HB
                        If impost(i) = 12 Then impostazione(i) = &HC
                        If impost(i) = 13 Then impostazione(i) = &HD
                        If impost(i) = 14 Then impostazione(i) = &HE
                        If impost(i) = 15 Then impostazione(i) = &HF
                        If impost(i) = 16 Then impostazione(i) = &H10
                        If impost(i) = 17 Then impostazione(i) = &H11
                        If impost(i) = 18 Then impostazione(i) = &H12
                    Next i
                    .funzion_ter = &H6
                    .start_hi_ter = &H4
                    .start_low_ter = &HC0
                    .n_reg_hi_ter = impostazione(1)
                    .n_reg_low_ter = impostazione(0)
                ' Channels 0 and 1 both take the index, so on a device with two inputs both bytes
                ' match. Example: index 5 writes 0x0505 to register 0x04C0.
                Case "DAT3012"
                    For i = 0 To dispositivo.n_analog_i - 1
                        If i = 0 Then impost(i) = input
                        If i = 1 Then impost(i) = input
                        If impost(i) = 0 Then impostazione(i) = &H0
                        If impost(i) = 1 Then impostazione(i) = &H1
                        If impost(i) = 2 Then impostazione(i) = &H2
                        If impost(i) = 3 Then impostazione(i) = &H3
                        If impost(i) = 4 Then impostazione(i) = &H4
                        If impost(i) = 5 Then impostazione(i) = &H5
                        If impost(i) = 6 Then impostazione(i) = &H6
                        If impost(i) = 7 Then impostazione(i) = &H7
                        If impost(i) = 8 Then impostazione(i) = &H8
                        If impost(i) = 9 Then impostazione(i) = &H9
                        If impost(i) = 10 Then impostazione(i) = &HA
                        If impost(i) = 11 Then impostazione(i) = &HB
                        If impost(i) = 12 Then impostazione(i) = &HC
                        If impost(i) = 13 Then impostazione(i) = &HD
                        If impost(i) = 14 Then impostazione(i) = &HE
                        If impost(i) = 15 Then impostazione(i) = &HF
                        If impost(i) = 16 Then impostazione(i) = &H10
                        If impost(i) = 17 Then impostazione(i) = &H11
                        If impost(i) = 18 Then impostazione(i) = &H12
                    Next i
                    .funzion_ter = &H6
                    .start_hi_ter = &H4
                    .start_low_ter = &HC0
                    .n_reg_hi_ter = impostazione(1)
                    .n_reg_low_ter = impostazione(0)
                ' Output models: each output channel gets bit 1 for index 1 and 0 for any other
                ' index, and the first four channels are packed into register 0x000D.
                Case "DAT3022", "DAT3024", "DAT3024ISO", "DAT10024"
                    For i = 0 To dispositivo.n_analog_o - 1
                        impost(i) = input
                        If impost(i) = 0 Then impostazione(i) = &H0
                        If impost(i) = 1 Then impostazione(i) = &H1

                    Next i
                    .funzion_ter = &H6
                    .start_hi_ter = &H0
                    .start_low_ter = &HD
                    .n_reg_hi_ter = &H0
                    ' Example: index 1 with four outputs gives 8+4+2+1 = 15. With two outputs it
                    ' gives 3, because channels 2 and 3 stay 0.
                    .n_reg_low_ter = impostazione(3) * 8 + impostazione(2) * 4 + impostazione(1) * 2 + impostazione(0)
                ' Register 0x0011 takes the code. One-based indexes 1-8 give 1-8, 9-16 give
                ' 0x0E-0x15 and 17-20 give 0x17-0x1A.
                Case "DAT3010"
                    impost(0) = input + 1
                    If impost(0) = 1 Then impostazione(0) = &H1
                    If impost(0) = 2 Then impostazione(0) = &H2
                    If impost(0) = 3 Then impostazione(0) = &H3
                    If impost(0) = 4 Then impostazione(0) = &H4
                    If impost(0) = 5 Then impostazione(0) = &H5
                    If impost(0) = 6 Then impostazione(0) = &H6
                    If impost(0) = 7 Then impostazione(0) = &H7
                    If impost(0) = 8 Then impostazione(0) = &H8
                    If impost(0) = 9 Then impostazione(0) = &HE
                    If impost(0) = 10 Then impostazione(0) = &HF
                    If impost(0) = 11 Then impostazione(0) = &H10
                    If impost(0) = 12 Then impostazione(0) = &H11
                    If impost(0) = 13 Then impostazione(0) = &H12
                    If impost(0) = 14 Then impostazione(0) = &H13
                    If impost(0) = 15 Then impostazione(0) = &H14
                    If impost(0) = 16 Then impostazione(0) = &H15
                    If impost(0) = 17 Then impostazione(0) = &H17
                    If impost(0) = 18 Then impostazione(0) = &H18
                    If impost(0) = 19 Then impostazione(0) = &H19
                    If impost(0) = 20 Then impostazione(0) = &H1A
                    .funzion_ter = &H6
                    .start_hi_ter = &H0
                    .start_low_ter = &H11
                    .n_reg_hi_ter = &H0
                    .n_reg_low_ter = impostazione(0)
                ' The index is zero-based here. Indexes 0-3 give 0-3, 4-11 give 7-0x0E and 12-19
                ' give 0x10-0x17.
                Case "DAT1485"
                    impost(0) = input
                    If impost(0) = 0 Then impostazione(0) = &H0
                    If impost(0) = 1 Then impostazione(0) = &H1
                    If impost(0) = 2 Then impostazione(0) = &H2
                    If impost(0) = 3 Then impostazione(0) = &H3
                    If impost(0) = 4 Then impostazione(0) = &H7
                    If impost(0) = 5 Then impostazione(0) = &H8
                    If impost(0) = 6 Then impostazione(0) = &H9
                    If impost(0) = 7 Then impostazione(0) = &HA
                    If impost(0) = 8 Then impostazione(0) = &HB
                    If impost(0) = 9 Then impostazione(0) = &HC
                    If impost(0) = 10 Then impostazione(0) = &HD
                    If impost(0) = 11 Then impostazione(0) = &HE
                    If impost(0) = 12 Then impostazione(0) = &H10
                    If impost(0) = 13 Then impostazione(0) = &H11
                    If impost(0) = 14 Then impostazione(0) = &H12
                    If impost(0) = 15 Then impostazione(0) = &H13
                    If impost(0) = 16 Then impostazione(0) = &H14
                    If impost(0) = 17 Then impostazione(0) = &H15
                    If impost(0) = 18 Then impostazione(0) = &H16
                    If impost(0) = 19 Then impostazione(0) = &H17

                    ' Only codes 0-3, 0x10, 0x11, 0x16 and 0x17 set up a frame, which means
                    ' indexes 0-3, 12, 13, 18 and 19. For any other index comando's fields are
                    ' left as they were before this call.
                    Select Case impostazione(0)
                        Case &H0, 1, 2, 3, &H10, &H11, &H16, &H17
                            .funzion_ter = &H6
                            .start_hi_ter = &H0
                            .start_low_ter = &HA
                            .n_reg_hi_ter = &H0
                            .n_reg_low_ter = impostazione(0)
                    End Select
                ' One-based index: 1 and 2 give codes 1 and 2, and any other index writes 0.
                Case "DAT3025"
                    impost(0) = input + 1
                    If impost(0) = 1 Then impostazione(0) = &H1
                    If impost(0) = 2 Then impostazione(0) = &H2
                    .funzion_ter = &H6
                    .start_hi_ter = &H0
                    .start_low_ter = &HA
                    .n_reg_hi_ter = &H0
                    .n_reg_low_ter = impostazione(0)
                ' Two-channel models written with function 0x10 at register 0x000A, as two
                ' registers and four bytes. Both channels take the same index; here 0-2 give 1-3
                ' and 3-10 give 7-0x0E.
                Case "DAT2016"
                    impost(0) = input
                    impost(1) = input
                    For i = 0 To 1
                        If impost(i) = 0 Then impostazione(i) = &H1
                        If impost(i) = 1 Then impostazione(i) = &H2
                        If impost(i) = 2 Then impostazione(i) = &H3
                        If impost(i) = 3 Then impostazione(i) = &H7
                        If impost(i) = 4 Then impostazione(i) = &H8
                        If impost(i) = 5 Then impostazione(i) = &H9
                        If impost(i) = 6 Then impostazione(i) = &HA
                        If impost(i) = 7 Then impostazione(i) = &HB
                        If impost(i) = 8 Then impostazione(i) = &HC
                        If impost(i) = 9 Then impostazione(i) = &HD
                        If impost(i) = 10 Then impostazione(i) = &HE
                        Select Case impost(i)
                            Case 0, 1, 2
                                If i = 0 Then impost(2) = 0
                                If i = 1 Then impost(3) = 0
                        End Select

                    Next i
                    .funzion_ter = &H10
                    .start_hi_ter = &H0
                    .start_low_ter = &HA
                    .n_reg_hi_ter = &H0
                    .n_reg_low_ter = &H2
                    .byte_count_ter = &H4
                    ' bite_val(0) and bite_val(1) hold channel 1's code and then channel 0's.
                    ' bite_val(2) and bite_val(3) come from impost(3) and impost(2), which this
                    ' method only ever sets to 0, so the second register is always written as 0.
                    .bite_val(0) = impostazione(1)
                    .bite_val(1) = impostazione(0)
                    .bite_val(2) = impost(3)
                    .bite_val(3) = impost(2)
                ' Same frame layout as DAT2016; indexes 0-5 give 0x10-0x15.
                Case "DAT2014"
                    impost(0) = input
                    impost(1) = input
                    For i = 0 To 1
                        If impost(i) = 0 Then impostazione(i) = &H10
                        If impost(i) = 1 Then impostazione(i) = &H11
                        If impost(i) = 2 Then impostazione(i) = &H12
                        If impost(i) = 3 Then impostazione(i) = &H13
                        If impost(i) = 4 Then impostazione(i) = &H14
                        If impost(i) = 5 Then impostazione(i) = &H15
                        Select Case impost(i)
                            Case 16, 17
                                If i = 0 Then impost(2) = 0
                                If i = 1 Then impost(3) = 0
                                Exit Select
                        End Select
                    Next i
                    .funzion_ter = &H10
                    .start_hi_ter = &H0
                    .start_low_ter = &HA
                    .n_reg_hi_ter = &H0
                    .n_reg_low_ter = &H2
                    .byte_count_ter = &H4
                    .bite_val(0) = impostazione(1)
                    .bite_val(1) = impostazione(0)
                    .bite_val(2) = impost(3)
                    .bite_val(3) = impost(2)
                ' Same frame layout again; index 0 gives 4, index 1 gives 5 and any other index
                ' gives 0.
                Case "DAT2015"
                    impost(0) = input
                    impost(1) = input
                    For i = 0 To 1
                        If impost(i) = 0 Then impostazione(i) = &H4
                        If impost(i) = 1 Then impostazione(i) = &H5
                        impost(2) = 0
                        impost(3) = 0
                    Next i
                    .funzion_ter = &H10
                    .start_hi_ter = &H0
                    .start_low_ter = &HA
                    .n_reg_hi_ter = &H0
                    .n_reg_low_ter = &H2
                    .byte_count_ter = &H4
                    .bite_val(0) = impostazione(1)
                    .bite_val(1) = impostazione(0)
                    .bite_val(2) = impost(3)
                    .bite_val(3) = impost(2)
            End Select

        End With
    End Sub

    ''' <summary>
    ''' Copies the typed address to the Device form and runs its single poll, which reads at that
    ''' address. Unlike the write, no range check is made here.
    ''' </summary>
    Private Sub b_read_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_read.Click
        Device.true_add.Text() = txt_add.Text
        Device.button_single_poll_Click(Me, EventArgs.Empty)
    End Sub
End Class
