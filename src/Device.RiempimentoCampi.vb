Partial Public Class Device
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows what the poll read (function 4 from register 0, reg_tot registers): each register is
    ''' decoded once, with the inverse of the formula the write blocks of prepara_pulsante use, and
    ''' the state those blocks read (address_comando, lfw, comunicaz, coils, d_o, d_i, l_r, l_f,
    ''' tipo) is left set. Anything but a real reply to the poll leaves the fields as they were.
    ''' </summary>
    Private Sub riempimento_campi()
        ' A time-out leaves "0" in the slots and an exception reply another function code.
        If Val(dati_ricevuti(1)) <> 4 Or Val(dati_ricevuti(2)) <> 2 * dispositivo.reg_tot Then Exit Sub
        ' The writes go to the module that answered.
        address_comando = Val(true_add.Text)

        Dim codici(7) As Integer
        Dim tabella() As Integer = Nothing
        Dim per_47 As Boolean = False
        ' The measures' format where formattazione has no case for the model.
        Dim fmt_fisso As String = Nothing
        Dim fmt As String
        Dim ch, n, pos As Integer

        ' Firmware id in registers 1-2 in reading order (block 78), before modality_dev, whose
        ' handler reads it; the name in 3-4 with the two characters of each register swapped (block 13).
        ' A 0 byte is a character the write did not have.
        fw_ver_dev.Text = (ChrW(reg(1) \ 256) & ChrW(reg(1) Mod 256) & ChrW(reg(2) \ 256) & ChrW(reg(2) Mod 256)).Replace(vbNullChar, "")
        lfw = fw_ver_dev.Text.Length
        name_dev.Text = (ChrW(reg(3) Mod 256) & ChrW(reg(3) \ 256) & ChrW(reg(4) Mod 256) & ChrW(reg(4) \ 256)).Replace(vbNullChar, "")
        addr_device.Text = reg(6)
        ' Comm byte (block 12): baud code in bits 0-2, parity in 4-5, RTU in 6, 2 stop bits in 7.
        ' DAT3011/3012 keep it in the high byte of 0x12 and the delay in the low byte (block 15).
        If dispositivo.disp = "DAT3011" Or dispositivo.disp = "DAT3012" Then
            comunicaz = reg(&H12) \ 256
            delay_dev.Text = reg(&H12) Mod 256
        Else
            comunicaz = reg(5)
            delay_dev.Text = reg(7)
        End If
        baud_rate_dev.SelectedIndex = (comunicaz And 7) - 1
        modality_dev.SelectedIndex = (comunicaz And &H40) \ &H40
        ' The parity list depends on the firmware just read even when the modality is unchanged.
        modality_dev_SelectedIndexChanged(modality_dev, EventArgs.Empty)
        Parity_dev.SelectedIndex = (comunicaz And &H20) \ &H20 + ((comunicaz And &H10) \ &H10) * 2
        Cmb_stop_bit.SelectedIndex = (comunicaz And &H80) \ &H80
        ' Watchdog register by model (block 14).
        Select Case dispositivo.disp
            Case "DAT10188", "DAT10130", "DAT3140", "DAT3130", "DAT3188", "DAT3138", "DAT3116", "DAT3011", "DAT3012"
                wdt_timer_dev.Text = reg(&HC)
            Case "DAT3010"
                wdt_timer_dev.Text = reg(&HD)
            Case Else
                wdt_timer_dev.Text = reg(8)
        End Select

        Select Case dispositivo.disp
            Case "DAT10014", "DAT10015", "DAT10017-I", "DAT10017-V", "DAT10016", "DAT10018", "DAT10019", "DAT3018-P", "DAT3016-P", "DAT3019", _
               "DAT3015P-I", "DAT3015P-V", "DAT3017P-I", "DAT3017P-V"
                ' 4-bit type codes, channels 0-3 in 0x0A and 4-7 in 0x0B, the lowest channel in
                ' the lowest nibble (block 1); tabella is block 1's combo index to code.
                For ch = 0 To dispositivo.n_analog_i - 1
                    codici(ch) = reg(&HA + ch \ 4) >> (4 * (ch Mod 4)) And &HF
                Next
                Select Case dispositivo.disp
                    Case "DAT10016", "DAT10018", "DAT3016-P", "DAT3018-P"
                        tabella = {0, 1, 2, 3, 8, 9, 10, 11, 12, 13, 14, 15}
                    Case "DAT10015"
                        ' Code 4 on channels 0-3 and 5 on 4-7 are both index 1.
                        For ch = 0 To 7
                            codici(ch) = If(codici(ch) = 0, 0, 1)
                        Next
                        tabella = {0, 1}
                    Case "DAT10017-I", "DAT3015P-I", "DAT3017P-I"
                        tabella = {0, 5}
                    Case "DAT10017-V", "DAT3015P-V", "DAT3017P-V"
                        tabella = {0, 4}
                    Case Else
                        tabella = {0, 1, 2, 5, 6, 7, 8, 3, 4}
                End Select

            Case "DAT3014", "DAT3015-I", "DAT3015-V", "DAT3016", "DAT3017-I", "DAT3017-V", "DAT3018"
                ' One type code in 0x0A for the module.
                For ch = 0 To dispositivo.n_analog_i - 1
                    codici(ch) = reg(&HA)
                Next
                If dispositivo.disp = "DAT3014" Then tabella = {23, 24, 25, 26, 27, 28, 8, 7}
                If dispositivo.disp = "DAT3016" Or dispositivo.disp = "DAT3018" Then tabella = {1, 2, 3, 4, 14, 15, 16, 17, 18, 19, 20, 21}

            Case "DAT3010"
                codici(0) = reg(&H11)
                tabella = {1, 2, 3, 4, 5, 6, 7, 8, 14, 15, 16, 17, 18, 19, 20, 21, 23, 24, 25, 26}
                ' Sync, max and safe values scaled by the type's index, signed (blocks 57-60, 65-67).
                Select Case Array.IndexOf(tabella, codici(0))
                    Case 0, 5, 6
                        fmt = "0.000"
                    Case 1, 2
                        fmt = "0.00"
                    Case Else
                        fmt = "0.0"
                End Select
                For ch = 0 To 3
                    campo("Sync_" & ch).Text = mostra(sreg(&H14 + ch), fmt)
                Next
                Sync_4.Text = mostra(sreg(&HF), fmt)
                Sync_5.Text = mostra(sreg(&H13), fmt)
                txt_safe_3011_0.Text = mostra(sreg(&HE), fmt)
                fmt_fisso = fmt

            Case "DAT3011", "DAT3012"
                ' leggi_in_3011 left the types in tipo() and the rest in the *_3011 globals.
                codici(0) = tipo(0)
                codici(1) = tipo(1)
                Cmb_inputtype0.SelectedIndex = tipo(0)
                ' DAT3011 sends channel 1's index + 1 above index 0 (block 1).
                Cmb_inputtype1.SelectedIndex = If(dispositivo.disp = "DAT3011" And tipo(1) > 0, tipo(1) - 1, tipo(1))
                ' Outputs ×1000 in 0x20-0x21 (blocks 52-53); power-up and safe ×1000 (blocks 65-68).
                Misura_4.Text = mostra(reg(dispositivo.reg_output_an), "0.000")
                Misura_5.Text = mostra(reg(dispositivo.reg_output_an + 1), "0.000")
                Sync_4.Text = mostra(valore_pup_3011_outan_0, "0.000")
                Sync_5.Text = mostra(valore_pup_3011_outan_1, "0.000")
                txt_safe_3011_0.Text = mostra(valore_safe_3011_outan_0, "0.000")
                txt_safe_3011_1.Text = mostra(valore_safe_3011_outan_1, "0.000")
                counter0.Text = contatore0_3011
                counter1.Text = contatore1_3011
                counter2.Text = contatore2_3011
                freq0.Text = frequenza0_3011
                freq1.Text = frequenza1_3011
                freq2.Text = frequenza2_3011
                If dispositivo.disp = "DAT3012" Then
                    counter3.Text = contatore3_3011
                    freq3.Text = frequenza3_3011
                End If
                ' Flags in the high byte of 0x0A: power-up event 4, watchdog event 2, watchdog
                ' enable 1 (blocks 16-18); outputs in the high byte of 0x09 (blocks 20-22).
                coils = reg(&HA) \ 256
                d_o = reg(dispositivo.reg_output_dig) \ 256
                PUP_EV_p.BackColor = colore(coils And 4)
                WDT_EV_p.BackColor = colore(coils And 2)
                WDT_EN_p.BackColor = colore(coils And 1)
                For n = 0 To dispositivo.n_dig_o - 1
                    campo("B_dig_out" & n).BackColor = colore(d_o >> n And 1)
                Next
                ' Register 8: rising latches in the low byte, inputs in bits 8-10 and falling
                ' latches above them (blocks 30-31 write l_f + inputs high, l_r low).
                d_i = reg(dispositivo.reg_input_dig)
                l_r = d_i And &HFF
                l_f = (d_i >> 8) And &HF8
                For n = 0 To dispositivo.n_dig_i - 1
                    spia("Dig_In" & n, (d_i >> (8 + n) And 1) = 1)
                    spia("Dig_InRL" & n, (l_r >> n And 1) = 1)
                    spia("Dig_InFL" & n, (l_f >> (3 + n) And 1) = 1)
                Next

            Case "DAT3022", "DAT3024", "DAT3028", "DAT3024ISO", "DAT10024"
                ' Output type one bit per channel in 0x0D (block 1); values ×1000 from reg_ao and
                ' sync values from 0x16, DAT3028 with the even channels first (blocks 19, 48-55).
                For ch = 0 To dispositivo.n_analog_o - 1
                    n = reg(&HD) >> ch And 1
                    campo("Cmb_inputtype" & ch).SelectedIndex = n
                    pos = If(dispositivo.disp = "DAT3028", If(ch Mod 2 = 0, ch \ 2, 4 + ch \ 2), ch)
                    campo("Misura_" & ch).Text = mostra(reg(dispositivo.reg_output_an + pos), "0.000")
                    If dispositivo.disp = "DAT3024ISO" Or dispositivo.disp = "DAT10024" Then
                        ' Power-up at 0x16/0x1E and safe at 0x26/0x2E plus the channel, by type (blocks 57-64).
                        campo("Sync_" & ch).Text = mostra(reg(&H16 + n * 8 + ch), "0.000")
                        campo("Safe_" & ch & "_3024iso").Text = mostra(reg(&H26 + n * 8 + ch), "0.000")
                    Else
                        campo("Sync_" & ch).Text = mostra(reg(&H16 + pos), "0.000")
                    End If
                Next

            Case "DAT1485", "DAT2016", "DAT2014", "DAT2015"
                ' Types in 0x0A and degree indexes in 0x0B, channel 1 high and channel 0 low
                ' (block 1); blocks 47 and 90 scale the input offsets by tipo(0) and tipo(1).
                tipo(0) = reg(&HA) Mod 256
                tipo(1) = reg(&HA) \ 256
                codici(0) = tipo(0)
                codici(1) = tipo(1)
                per_47 = True
                Select Case dispositivo.disp
                    Case "DAT1485"
                        tabella = {0, 1, 2, 3, 7, 8, 9, 10, 11, 12, 13, 14, 16, 17, 18, 19, 20, 21, 22, 23}
                    Case "DAT2016"
                        tabella = {1, 2, 3, 7, 8, 9, 10, 11, 12, 13, 14}
                    Case "DAT2014"
                        tabella = {&H10, &H11, &H12, &H13, &H14, &H15}
                    Case "DAT2015"
                        tabella = {4, 5}
                End Select
                cmb_sel_grado.SelectedIndex = reg(&HB) Mod 256
                If dispositivo.disp <> "DAT1485" Then cmb_sel_grado_ch1.SelectedIndex = reg(&HB) \ 256
                ch_en.Text = mostra(sreg(If(dispositivo.disp = "DAT1485", &H1E, &H12)), formato_47(tipo(0)))
                in_off_ch1.Text = mostra(sreg(&H13), formato_47(tipo(1)))
                If dispositivo.disp = "DAT2016" Then
                    ' Channel 1's CJC offset ×10 in 0x0D (block 88), its measure after channel 0's.
                    offset_cjc_ch1.Text = mostra(sreg(&HD), "0.0")
                    val_cjc_ch1.Text = mostra(sreg(dispositivo.reg_input_an + dispositivo.n_analog_i + 1), "0.0")
                End If

            Case "DAT3025"
                codici(0) = reg(&HA)
                tabella = {1, 2}
                fmt_fisso = "0"
                ' Power-up values unscaled and signed, in swapped pairs (blocks 57-60).
                Sync_0.Text = sreg(&H15)
                Sync_1.Text = sreg(&H14)
                Sync_2.Text = sreg(&H17)
                Sync_3.Text = sreg(&H16)
                ' Thresholds unscaled, delay in milliseconds (blocks 84-86).
                txt_set.Text = reg(&HF)
                txt_ril.Text = reg(&H10)
                txt_dels.Text = mostra(reg(&H11), "0.000")

            Case "DAT3130", "DAT3140", "DAT3148", "DAT3188", "DAT10130", "DAT10148", "DAT10188", "DAT3138", "DAT3116", "DAT3148H"
                ' Inputs and outputs one bit per channel in reg_di and reg_do.
                d_i = reg(dispositivo.reg_input_dig)
                d_o = reg(dispositivo.reg_output_dig)
                For n = 0 To dispositivo.n_dig_i - 1
                    spia("Dig_In" & n, (d_i >> n And 1) = 1)
                Next
                For n = 0 To dispositivo.n_dig_o - 1
                    campo("B_dig_out" & n).BackColor = colore(d_o >> n And 1)
                Next
                If dispositivo.disp = "DAT10188" Or dispositivo.disp = "DAT10130" Then
                    ' Rising latches in the high byte of 0x0D, falling in the low (blocks 30-31).
                    l_r = reg(&HD) \ 256
                    l_f = reg(&HD) Mod 256
                    For n = 0 To dispositivo.n_dig_i - 1
                        spia("Dig_InRL" & n, (l_r >> n And 1) = 1)
                        spia("Dig_InFL" & n, (l_f >> n And 1) = 1)
                    Next
                End If
                ' Counters from 0x0E, the eight registers block 41 clears.
                If dispositivo.contatori Then
                    For n = 0 To 7
                        campo("counter" & n).Text = reg(&HE + n)
                    Next
                End If
        End Select

        ' Input types and measures from reg_ai, raw ÷ scale of the channel's type, signed.
        For ch = 0 To dispositivo.n_analog_i - 1
            If tabella IsNot Nothing Then campo("Cmb_inputtype" & ch).SelectedIndex = Array.IndexOf(tabella, codici(ch))
            campo("Misura_" & ch).Text = mostra(sreg(dispositivo.reg_input_an + ch), If(per_47, formato_47(codici(ch)), If(fmt_fisso, formattazione(codici(ch)))))
        Next
        ' CJC offset (block 10: ×10 on DAT1485/2016, unscaled on DAT3025, ×100 elsewhere) and the
        ' CJC measure after the channels, in the same scale.
        If dispositivo.cjc Then
            fmt = If(dispositivo.disp = "DAT1485" Or dispositivo.disp = "DAT2016", "0.0", If(dispositivo.disp = "DAT3025", "0", "0.00"))
            offset_cjc.Text = mostra(sreg(If(dispositivo.disp = "DAT3010", &H10, If(dispositivo.disp = "DAT3025", &H13, &HC))), fmt)
            val_cjc.Text = mostra(sreg(dispositivo.reg_input_an + dispositivo.n_analog_i), fmt)
        End If
        ' Power-up and safe outputs as two hex digits each (blocks 28-29): 0x0B high and low, on
        ' DAT3116 output A low and B high in 0x0D and 0x0B.
        If dispositivo.disp = "DAT3116" Then
            pup_value.Text = dectohex(reg(&HD) Mod 256, 2)
            pup_value_B.Text = dectohex(reg(&HD) \ 256, 2)
            safe_value.Text = dectohex(reg(&HB) Mod 256, 2)
            safe_value_B.Text = dectohex(reg(&HB) \ 256, 2)
        ElseIf dispositivo.reg_output_dig > 0 Then
            pup_value.Text = dectohex(reg(&HB) \ 256, 2)
            safe_value.Text = dectohex(reg(&HB) Mod 256, 2)
        End If
    End Sub

    ' Register k of the poll's reply, unsigned and signed.
    Private Function reg(ByVal k As Integer) As Integer
        Return Val(dati_ricevuti(3 + 2 * k)) * 256 + Val(dati_ricevuti(4 + 2 * k))
    End Function

    Private Function sreg(ByVal k As Integer) As Integer
        Return If(reg(k) >= 32768, reg(k) - 65536, reg(k))
    End Function

    Private Function campo(ByVal nome As String) As Object
        Return Controls.Find(nome, True)(0)
    End Function

    ' Raw value ÷ 10 ^ (decimals of the format), as text of the current culture.
    Private Function mostra(ByVal grezzo As Double, ByVal f As String) As String
        Return (grezzo / 10 ^ If(InStr(f, ".") > 0, Len(f) - InStr(f, "."), 0)).ToString(f)
    End Function

    ' Block 47 and 90's scale for the type codes of DAT1485 and DAT2014/2015/2016.
    Private Function formato_47(ByVal cod As Integer) As String
        Return If(cod = 1 Or cod = 2, "0.00", If(cod = 4 Or cod = 5, "0.000", If(cod = 16, "0", "0.0")))
    End Function

    ' The indicators share a container: with AutoCheck off each keeps its own state.
    Private Sub spia(ByVal nome As String, ByVal acceso As Boolean)
        campo(nome).AutoCheck = False
        campo(nome).Checked = acceso
    End Sub

    Private Function colore(ByVal acceso As Boolean) As Color
        Return If(acceso, Color.Red, Color.Gray)
    End Function

End Class
