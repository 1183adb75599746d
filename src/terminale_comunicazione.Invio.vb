' Builds and sends one Modbus request from the terminal form's fields when the send button is
' pressed, then shows the reply on the same form. The click handler reads the slave address, the
' selected function, the start address, the count or value, the coil checkboxes and the data-byte
' boxes. It checks them and splits each value into high and low bytes on the shared comando
' structure, echoing the bytes into the st_h, st_l, n_reg_h, nreg_l, cnt and bite boxes. It then
' calls crea_comando, shows the CRC or LRC, and sends the frame over serial or TCP through seriale
' and invia_tcp. After a coil or input read it decodes dati_ricevuti into the checkboxes and
' address labels, and after a register read it passes the reply to compila_panel_multi.
Partial Public Class terminale_comunicazione
    Inherits System.Windows.Forms.Form

#Region "terminale"
    'quanto viene premuto il bottone di invio
    Private Sub send_term_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles send_term.Click


        ' The four byte boxes are unlocked on every click and locked again once they hold the
        ' computed bytes. problema is reset so that a failure on an earlier send cannot stop this
        ' reply from being decoded.
        st_h.Enabled = True
        st_l.Enabled = True
        nreg_l.Enabled = True
        n_reg_h.Enabled = True
        problema = False
        ' a carries the count, or for functions 5 and 6 the value, that ends up in n_reg_h and
        ' nreg_l. b is the write count used only by function 23. c is the coil bit mask used only
        ' by function 15.
        Dim a As Single
        Dim b As Single     'per il numero di registri in caso di scrittura multipla
        Dim c As Single     'variabile di appoggio per definire la funzione 15

        a = 0
        b = 0
        c = 0

        With comando
            ' byte_count_ter starts at zero. Only the function 20 branch sets it before the
            ' general assignment from cnt further down.
            .byte_count_ter = 0
            inizializza()
            ' Val returns 0 for empty or non-numeric text, so a blank address is caught by the 1
            ' to 255 check before anything is sent.
            .indirizzo_ter = Val(addr.Text.ToString)
            ' The combo index selects the function code: indexes 1 to 6 use the index itself, 7
            ' gives 15, 8 gives 16, 9 gives 23, and 10 and 11 both give 20. Index 0 sets no code
            ' and is rejected further down.
            Select Case Sel_funz_combo.SelectedIndex
                Case 3, 4, 5, 6 'lettura o scrittura word
                    comando.funzion_ter = CByte(Sel_funz_combo.SelectedIndex)
                    ' The start address is split into two bytes. For example, 300 gives high byte
                    ' Int(300/256) = 1 and low byte 300 - 256 = 44.
                    .start_hi_ter = Int(Val(start_r.Text.ToString) / 256)
                    .start_low_ter = Val(start_r.Text.ToString) - (.start_hi_ter * 256)
                    ' For 5 and 6, a is the single value to write rather than a number of
                    ' registers.
                    If Sel_funz_combo.SelectedIndex = 5 Or Sel_funz_combo.SelectedIndex = 6 Then
                        a = Val(numero_r.Text.ToString)
                    Else
                        If Sel_funz_combo.SelectedIndex = 3 Or Sel_funz_combo.SelectedIndex = 4 Then
                            ' For register reads, the count that is sent comes from n_tot_reg
                            ' after imposta_panel_multi has been given the start and the requested
                            ' number.
                            imposta_panel_multi(Val(start_r.Text), Val(numero_r.Text))
                            a = n_tot_reg
                        End If
                    End If
                    ' cnt is forced to 0 because byte_count_ter is later read from cnt, and
                    ' functions 1 to 6 are refused when that count is not 0.
                    cnt.Text = "0"
                Case 1, 2 'lettura coil o discrete input
                    comando.funzion_ter = CByte(Sel_funz_combo.SelectedIndex)
                    .start_hi_ter = Int(Val(start_r.Text.ToString) / 256)
                    .start_low_ter = Val(start_r.Text.ToString) - (.start_hi_ter * 256)
                    a = Val(numero_r.Text.ToString)
                    cnt.Text = "0"
                    ' Reads are limited to 16 because the reply is shown on exactly 16 checkboxes
                    ' and 16 address labels.
                    If a = 0 Or a > 16 Then
                        If lingua_i Then
                            MsgBox("Il numero di coil deve essere compreso tra 1 e 16", MsgBoxStyle.OkOnly)
                        ElseIf lingua_e Then
                            MsgBox("the number of coil must be included between 1 and 16", MsgBoxStyle.OkOnly)
                        ElseIf lingua_f Then
                            MsgBox("le nombre de coil doit être compris entre 1 et 16", MsgBoxStyle.OkOnly)
                        End If
                        Exit Sub
                    End If
                Case 7 'funzione 15 scrittura coil
                    numero_r.Enabled = True
                    ' 7 + 8 = 15.
                    comando.funzion_ter = CByte(Sel_funz_combo.SelectedIndex + 8)
                    .start_hi_ter = Int(Val(start_r.Text.ToString) / 256)
                    .start_low_ter = Val(start_r.Text.ToString) - (.start_hi_ter * 256)

                    'imposta byte 1
                    If CheckBox1.Checked = True Then
                        ' Checkbox k adds 2^(k-1) to the mask. For example, CheckBox1 and
                        ' CheckBox10 checked give 1 + 512 = 513.
                        c = c + 1
                    End If
                    If CheckBox2.Checked = True Then
                        c = c + 2
                    End If
                    If CheckBox3.Checked = True Then
                        c = c + 4
                    End If
                    If CheckBox4.Checked = True Then
                        c = c + 8
                    End If
                    If CheckBox5.Checked = True Then
                        c = c + 16
                    End If
                    If CheckBox6.Checked = True Then
                        c = c + 32
                    End If
                    If CheckBox7.Checked = True Then
                        c = c + 64
                    End If
                    If CheckBox8.Checked = True Then
                        c = c + 128
                    End If
                    'imposta byte 2
                    If CheckBox9.Checked = True Then
                        ' CheckBox9 to CheckBox16 fill bits 8 to 15, which become the second data
                        ' byte.
                        c = c + 256
                    End If
                    If CheckBox10.Checked = True Then
                        c = c + 512
                    End If
                    If CheckBox11.Checked = True Then
                        c = c + 1024
                    End If
                    If CheckBox12.Checked = True Then
                        c = c + 2048
                    End If
                    If CheckBox13.Checked = True Then
                        c = c + 4096
                    End If
                    If CheckBox14.Checked = True Then
                        c = c + 8192
                    End If
                    If CheckBox15.Checked = True Then
                        c = c + 16384
                    End If
                    If CheckBox16.Checked = True Then
                        c = c + 32768
                    End If

                    ' The mask goes through the common range check, which it always passes because
                    ' 16 boxes sum to at most 65535, and is shown in numero_r. The coil count sent
                    ' for function 15 is taken from numero_c instead.
                    a = c
                    numero_r.Text = c.ToString
                Case 8 'funzione 16
                    ' 8 + 8 = 16.
                    comando.funzion_ter = CByte(Sel_funz_combo.SelectedIndex + 8)
                    .start_hi_ter = Int(Val(start_r.Text.ToString) / 256)
                    .start_low_ter = Val(start_r.Text.ToString) - (.start_hi_ter * 256)
                    a = Val(numero_r.Text.ToString)
                Case 9 'funzione 23
                    ' 9 + 14 = 23. The read area goes into the usual start and count fields, and
                    ' the write area goes into the _w23 fields, with its count kept in b until the
                    ' split below.
                    comando.funzion_ter = CByte(Sel_funz_combo.SelectedIndex + 14)
                    comando.start_hi_ter = Int(Val(start_r.Text.ToString) / 256)
                    comando.start_low_ter = Val(start_r.Text.ToString) - (.start_hi_ter * 256)
                    a = Val(numero_r.Text.ToString)
                    comando.start_hi_ter_w23 = Int(Val(start_r_w23.Text.ToString) / 256)
                    comando.start_low_ter_w23 = Val(start_r_w23.Text.ToString) - (.start_hi_ter_w23 * 256)
                    b = Val(numero_r_w23.Text.ToString)
                Case 10 'funzione 20
                    ' 10 + 10 and 11 + 9 both give 20, so the two combo entries build the same
                    ' function code.
                    comando.funzion_ter = CByte(Sel_funz_combo.SelectedIndex + 10)
                Case 11 'funzione 20
                    comando.funzion_ter = CByte(Sel_funz_combo.SelectedIndex + 9)
            End Select

            'controlla che il numero di registri o coil sia corretto
            If comando.funzion_ter <> 20 Then
                ' Any value above 65535 cannot fit in the two count bytes. Function 20 skips this
                ' check because its start value may need three bytes.
                If a > 65535 Then
                    If lingua_i Then
                        MsgBox("Errore: il valore inserito deve essere minore di 65535", MsgBoxStyle.Exclamation)
                    ElseIf lingua_e Then
                        MsgBox("Error: the value must be lower than 65535", MsgBoxStyle.Exclamation)
                    ElseIf lingua_f Then
                        MsgBox("Erreur: la valeur doit être inférieure à 65535", MsgBoxStyle.Exclamation)
                    End If
                    Exit Sub
                End If
            Else
                ' For function 20, the sub-function code travels in start_hi_ter and is echoed in
                ' st_h. Only 2 and 4 are accepted.
                st_h.Text = val_sub_func.Text
                .start_hi_ter = CInt(Val(st_h.Text.ToString))   'devono essere 2 e 4
                If .start_hi_ter <> 2 And .start_hi_ter <> 4 Then
                    MsgBox("Errore: il valore inserito nel codice sottofunzione deve essere 2 per lettura o 4 per scrittura Eeprom", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                a = CSng(Val(start_r.Text.ToString))
                ' Splits the start value into three bytes shown in st_l, n_reg_h and nreg_l: 70000
                ' gives 1, 17 and 112 (65536 + 17*256 + 112). Only st_l is used from here on,
                ' because n_reg_h and nreg_l are recomputed from the part of a below 65536 by the
                ' count split below.
                st_l.Text = (Int(a / (2 ^ 16))).ToString
                n_reg_h.Text = (Int((a - (Val(st_l.Text) * 2 ^ 16)) / 256)).ToString
                nreg_l.Text = (a - (Val(st_l.Text) * 2 ^ 16) - (Val(n_reg_h.Text) * 2 ^ 8)).ToString


                ' start_low_ter receives the top byte of the start value, which is Int(a / 65536),
                ' and not its low byte.
                .start_low_ter = Val(st_l.Text.ToString)
                ' byte_count_ter is twice the number in numero_r. Accepted entries are 1 to 63,
                ' giving a count from 2 to 126.
                comando.byte_count_ter = Val(numero_r.Text.ToString) * 2
                If .byte_count_ter = 0 Then
                    MsgBox("Errore: il valore inserito deve essere maggiore di 0", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                If .byte_count_ter > 127 Then
                    MsgBox("Errore: il valore inserito deve essere minore di 127 in quanto il valore inserito è moltiplicato per 2", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                If a < 0 Then
                    MsgBox("Errore: il valore inserito deve essere maggiore di 0", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                ' Only the part below 65536 is kept for the count split that follows. For example,
                ' 70000 - 65536 = 4464, which becomes n_reg_h 17 and nreg_l 112.
                a = a - (Val(st_l.Text) * 2 ^ 16)
            End If

            'calcola numero registri o coil
            Select Case Sel_funz_combo.SelectedIndex
                ' Only a single-register write accepts a negative value, which is sent as its
                ' 16-bit two's complement. For example, -1 becomes 65535 (bytes 255, 255), and
                ' -300 becomes 65236 (bytes 254, 212).
                Case 6
                    If a >= 0 Then
                        n_reg_h.Text = Int(a / 2 ^ 8)
                        nreg_l.Text = a - (Val(n_reg_h.Text.ToString) * 2 ^ 8)
                    Else
                        'in caso di valori complementati a 2
                        a = (2 ^ 16) - (-a)
                        n_reg_h.Text = Int(a / 2 ^ 8)
                        nreg_l.Text = a - (Val(n_reg_h.Text.ToString) * 2 ^ 8)
                    End If
                Case Else
                    ' All other entries, including function 20 with its already reduced start, are
                    ' split the same way, for example 10 into 0 and 10. A negative value is
                    ' refused.
                    If a >= 0 Then
                        n_reg_h.Text = Int(a / 2 ^ 8)
                        nreg_l.Text = a - (Val(n_reg_h.Text.ToString) * 2 ^ 8)
                    Else
                        If lingua_i Then
                            MsgBox("Errore: il valore inserito deve essere maggiore di 0", MsgBoxStyle.Exclamation)
                        ElseIf lingua_e Then
                            MsgBox("Error: the value must be higher than 0", MsgBoxStyle.Exclamation)
                        ElseIf lingua_f Then
                            MsgBox("Erreur: la valeur doit être supérieure à 0", MsgBoxStyle.Exclamation)
                        End If
                        Exit Sub
                    End If
            End Select
            ' The boxes are locked only after validation passes. Every earlier exit leaves them
            ' editable.
            st_h.Enabled = False
            st_l.Enabled = False
            nreg_l.Enabled = False
            n_reg_h.Enabled = False

            'crea comando trasm
            If .funzion_ter <> 5 Then
                If .funzion_ter <> 15 Then
                    .n_reg_low_ter = Val(nreg_l.Text.ToString)
                    .n_reg_hi_ter = Val(n_reg_h.Text.ToString)
                Else 'funzione 15
                    ' For function 15, a and numero_r hold the bit mask, so the coil count bytes
                    ' come from numero_c. For example, 10 coils give 0 and 10.
                    comando.n_reg_hi_ter = Int(Val(numero_c.Text.ToString) / 256).ToString
                    comando.n_reg_low_ter = (Val(numero_c.Text.ToString) - (comando.n_reg_hi_ter * 256)).ToString
                End If
            Else
                .n_reg_hi_ter = Val(nreg_l.Text.ToString)
                .n_reg_low_ter = Val(n_reg_h.Text.ToString)
            End If

            If .funzion_ter = 15 Then
                numero_r.Enabled = False
                ' More than 8 coils need two data bytes, so cnt becomes 2. For example, mask 513
                ' gives bite1 = 2 and bite0 = 1. With 8 or fewer coils, the mask is sent as the
                ' single byte bite0.
                If Val(numero_c.Text.ToString) > 8 Then
                    cnt.Text = "2"
                    bite1.Text = (Int(c / 256)).ToString
                    bite0.Text = (c - (Val(bite1.Text) * 256)).ToString
                Else
                    cnt.Text = "1"
                    bite1.Text = "0"
                    bite0.Text = (c).ToString
                End If
                comando.bite_val(0) = Val(bite0.Text)
                comando.bite_val(1) = Val(bite1.Text)

            End If

            If .funzion_ter = 23 Then
                ' The write count of function 23 is split like the start address. For example, 300
                ' gives 1 and 44.
                .n_reg_hi_ter_w23 = Int(b / 256)
                .n_reg_low_ter_w23 = b - (.n_reg_hi_ter_w23 * 256)
            End If


            ' Function 20 keeps the doubled register count set above. Every other function takes
            ' cnt: 0 for functions 1 to 6, 1 or 2 for function 15, and whatever the user typed for
            ' functions 16 and 23.
            If .funzion_ter <> 20 Then
                .byte_count_ter = Val(cnt.Text.ToString)
            End If

            If .funzion_ter = 16 Or .funzion_ter = 23 Or .funzion_ter = 20 Then
                'crea comando trasm
                comando.bite_val(0) = Val(bite0.Text.ToString)
                comando.bite_val(1) = Val(bite1.Text.ToString)
                comando.bite_val(2) = Val(bite2.Text.ToString)
                comando.bite_val(3) = Val(bite3.Text.ToString)
                comando.bite_val(4) = Val(bite4.Text.ToString)
                comando.bite_val(5) = Val(bite5.Text.ToString)
                comando.bite_val(6) = Val(bite6.Text.ToString)
                comando.bite_val(7) = Val(bite7.Text.ToString)
                comando.bite_val(8) = Val(bite8.Text.ToString)
                comando.bite_val(9) = Val(bite9.Text.ToString)
                comando.bite_val(10) = Val(bite10.Text.ToString)
                comando.bite_val(11) = Val(bite11.Text.ToString)
                comando.bite_val(12) = Val(bite12.Text.ToString)
                comando.bite_val(13) = Val(bite13.Text.ToString)
                comando.bite_val(14) = Val(bite14.Text.ToString)
                comando.bite_val(15) = Val(bite15.Text.ToString)
                comando.bite_val(16) = Val(bite16.Text.ToString)
                comando.bite_val(17) = Val(bite17.Text.ToString)
                comando.bite_val(18) = Val(bite18.Text.ToString)
                comando.bite_val(19) = Val(bite19.Text.ToString)
                comando.bite_val(20) = Val(bite20.Text.ToString)
                comando.bite_val(21) = Val(bite21.Text.ToString)
                comando.bite_val(22) = Val(bite22.Text.ToString)
                comando.bite_val(23) = Val(bite23.Text.ToString)
                comando.bite_val(24) = Val(bite24.Text.ToString)
                comando.bite_val(25) = Val(bite25.Text.ToString)
                comando.bite_val(26) = Val(bite26.Text.ToString)
                comando.bite_val(27) = Val(bite27.Text.ToString)
                comando.bite_val(28) = Val(bite28.Text.ToString)
                comando.bite_val(29) = Val(bite29.Text.ToString)
                comando.bite_val(30) = Val(bite30.Text.ToString)
                comando.bite_val(31) = Val(bite31.Text.ToString)
            End If

            ' These checks run after comando has been filled. Failing any of them shows a message
            ' and ends the click without sending and without unlocking the byte boxes.
            If (comando.indirizzo_ter < 1 Or comando.indirizzo_ter > 255) Then
                If lingua_i Then
                    MsgBox("Errore: indirizzo deve essere incluso tra 1 e 255", MsgBoxStyle.Exclamation)
                ElseIf lingua_e Then
                    MsgBox("Error: address must be from 1 up to 255", MsgBoxStyle.Exclamation)
                ElseIf lingua_f Then
                    MsgBox("Erreur: l'adresse doit être comprise entre 1 et 255", MsgBoxStyle.Exclamation)
                End If
            ElseIf Sel_funz_combo.SelectedIndex = 0 Then
                If lingua_i Then
                    MsgBox("Errore: selezionare una funzione modbus", MsgBoxStyle.Exclamation)
                ElseIf lingua_e Then
                    MsgBox("Error: select a modbus function", MsgBoxStyle.Exclamation)
                ElseIf lingua_f Then
                    MsgBox("Erreur: sélectionnez une fonction Modbus", MsgBoxStyle.Exclamation)
                End If
            ElseIf (.funzion_ter = 1 Or .funzion_ter = 2 Or .funzion_ter = 3 Or .funzion_ter = 4 Or .funzion_ter = 5 Or .funzion_ter = 6) AndAlso .byte_count_ter <> 0 Then
                If lingua_i Then
                    MsgBox("Errore: contatore deve essere 0 per il codice funzione " & .funzion_ter, MsgBoxStyle.Exclamation)
                ElseIf lingua_e Then
                    MsgBox("Error: counter must be 0 for the function code " & .funzion_ter, MsgBoxStyle.Exclamation)
                ElseIf lingua_f Then
                    MsgBox("Erreur: le compteur doit être 0 pour le code de fonction " & .funzion_ter, MsgBoxStyle.Exclamation)
                End If
            Else
                'verifica che la com sia aperta
                If abilita_tcp = False AndAlso Form1.SerialPort1.IsOpen = False Then
                    If lingua_i Then
                        MsgBox("Porta Com non aperta", MsgBoxStyle.Information)
                    ElseIf lingua_e Then
                        MsgBox("Port not open", MsgBoxStyle.Information)
                    ElseIf lingua_f Then
                        MsgBox("Port non ouvert", MsgBoxStyle.Information)
                    End If
                    ' When serial mode is selected but the port is closed, nothing is built or
                    ' sent, and stop_misura is raised before leaving.
                    stop_misura = True
                    Exit Sub
                End If
                ' crea_comando is called only after every field of comando, including bite_val,
                ' has been set.
                crea_comando()
                'visualizza anche la stringa CRC
                crc1_value.Text = ""
                crc2_value.Text = ""
                lrc_value.Text = ""

                ' Both checksum boxes and the LRC box are cleared first, so only the field for the
                ' current mode shows a value: the two CRC bytes in decimal for RTU, or otherwise
                ' the LRC as two hex digits.
                If (comando.rtu = True) Then
                    crc1_value.Text = .crc1.ToString
                    crc2_value.Text = .crc2.ToString
                Else
                    lrc_value.Text = (dectohex(.lrc, 2)).ToString
                End If
                'invia il comando
                If abilita_tcp = False Then
                    seriale()           'presuppone seriale
                    ' A parity error ends the click with the flag cleared, so it does not affect
                    ' the next send, and the reply is not decoded.
                    If errore_parita = True Then
                        errore_parita = False
                        Exit Sub
                    End If
                Else
                    ' Over TCP any exception from sending or from seriale sets problema, so the
                    ' reply is not decoded.
                    Try
                        invia_tcp(comando.vettore_crc)
                        seriale()
                    Catch ex As Exception
                        problema = True
                    End Try
                End If
                ' puliamo tutti i check box prima di inserire quelli che si attivano
                If Sel_funz_combo.SelectedIndex = 1 Or Sel_funz_combo.SelectedIndex = 2 Then
                    If problema = False Then
                        'nella modalità tcp l'indice è uguale a seriale in quanto inserisce 
                        'num trans, proto id e poi length e unit id per un totale di 6
                        'byte count
                        'popola 8 o 16 bit
                        If a <= 8 Then
                            ' The first data byte of the reply sits at index 3. Bit k-1 sets
                            ' CheckBox k, and CheckBox9 to CheckBox16 are cleared so that a
                            ' previous 16-coil result does not remain on screen.
                            Dim primo_byte As Single = Val(dati_ricevuti(3))
                            If (primo_byte And 1) = 1 Then
                                CheckBox1.Checked = True
                            Else
                                CheckBox1.Checked = False
                            End If
                            If (primo_byte And 2) = 2 Then
                                CheckBox2.Checked = True
                            Else
                                CheckBox2.Checked = False
                            End If
                            If (primo_byte And 4) = 4 Then
                                CheckBox3.Checked = True
                            Else
                                CheckBox3.Checked = False
                            End If
                            If (primo_byte And 8) = 8 Then
                                CheckBox4.Checked = True
                            Else
                                CheckBox4.Checked = False
                            End If
                            If (primo_byte And 16) = 16 Then
                                CheckBox5.Checked = True
                            Else
                                CheckBox5.Checked = False
                            End If
                            If (primo_byte And 32) = 32 Then
                                CheckBox6.Checked = True
                            Else
                                CheckBox6.Checked = False
                            End If
                            If (primo_byte And 64) = 64 Then
                                CheckBox7.Checked = True
                            Else
                                CheckBox7.Checked = False
                            End If
                            If (primo_byte And 128) = 128 Then
                                CheckBox8.Checked = True
                            Else
                                CheckBox8.Checked = False
                            End If

                            CheckBox9.Checked = False
                            CheckBox10.Checked = False
                            CheckBox11.Checked = False
                            CheckBox12.Checked = False
                            CheckBox13.Checked = False
                            CheckBox14.Checked = False
                            CheckBox15.Checked = False
                            CheckBox16.Checked = False
                        End If
                        If a > 8 And a <= 16 Then
                            ' Because a was limited to 1 to 16 earlier, exactly one of the two
                            ' decoding branches runs. Index 4 holds the high byte. For example,
                            ' bytes 5 and 1 give 261, which checks CheckBox1, CheckBox3 and
                            ' CheckBox9.
                            Dim secondo_byte As Single = (Val(dati_ricevuti(4)) * (2 ^ 8)) + Val(dati_ricevuti(3))
                            If (secondo_byte And 1) = 1 Then
                                CheckBox1.Checked = True
                            Else
                                CheckBox1.Checked = False
                            End If
                            If (secondo_byte And 2) = 2 Then
                                CheckBox2.Checked = True
                            Else
                                CheckBox2.Checked = False
                            End If
                            If (secondo_byte And 4) = 4 Then
                                CheckBox3.Checked = True
                            Else
                                CheckBox3.Checked = False
                            End If
                            If (secondo_byte And 8) = 8 Then
                                CheckBox4.Checked = True
                            Else
                                CheckBox4.Checked = False
                            End If
                            If (secondo_byte And 16) = 16 Then
                                CheckBox5.Checked = True
                            Else
                                CheckBox5.Checked = False
                            End If
                            If (secondo_byte And 32) = 32 Then
                                CheckBox6.Checked = True
                            Else
                                CheckBox6.Checked = False
                            End If
                            If (secondo_byte And 64) = 64 Then
                                CheckBox7.Checked = True
                            Else
                                CheckBox7.Checked = False
                            End If
                            If (secondo_byte And 128) = 128 Then
                                CheckBox8.Checked = True
                            Else
                                CheckBox8.Checked = False
                            End If

                            If (secondo_byte And 256) = 256 Then
                                CheckBox9.Checked = True
                            Else
                                CheckBox9.Checked = False
                            End If
                            If (secondo_byte And 512) = 512 Then
                                CheckBox10.Checked = True
                            Else
                                CheckBox10.Checked = False
                            End If
                            If (secondo_byte And 1024) = 1024 Then
                                CheckBox11.Checked = True
                            Else
                                CheckBox11.Checked = False
                            End If
                            If (secondo_byte And 2048) = 2048 Then
                                CheckBox12.Checked = True
                            Else
                                CheckBox12.Checked = False
                            End If
                            If (secondo_byte And 4096) = 4096 Then
                                CheckBox13.Checked = True
                            Else
                                CheckBox13.Checked = False
                            End If
                            If (secondo_byte And 8192) = 8192 Then
                                CheckBox14.Checked = True
                            Else
                                CheckBox14.Checked = False
                            End If
                            If (secondo_byte And 16384) = 16384 Then
                                CheckBox15.Checked = True
                            Else
                                CheckBox15.Checked = False
                            End If
                            If (secondo_byte And 32768) = 32768 Then
                                CheckBox16.Checked = True
                            Else
                                CheckBox16.Checked = False
                            End If
                        End If

                        'mette in giro gli indirizzi
                        If a >= 1 Then
                            ' Label49 to Label64 show the address of each read coil, starting at
                            ' the start address, and the labels past the count are blanked. For
                            ' example, start 100 with a = 3 shows 100, 101 and 102.
                            Label49.Text = Val(start_r.Text.ToString).ToString
                        Else
                            Label49.Text = ""
                        End If
                        If a >= 2 Then
                            Label50.Text = (Val(start_r.Text.ToString) + 1).ToString
                        Else
                            Label50.Text = ""
                        End If
                        If a >= 3 Then
                            Label51.Text = (Val(start_r.Text.ToString) + 2).ToString
                        Else
                            Label51.Text = ""
                        End If
                        If a >= 4 Then
                            Label52.Text = (Val(start_r.Text.ToString) + 3).ToString
                        Else
                            Label52.Text = ""
                        End If
                        If a >= 5 Then
                            Label53.Text = (Val(start_r.Text.ToString) + 4).ToString
                        Else
                            Label53.Text = ""
                        End If
                        If a >= 6 Then
                            Label54.Text = (Val(start_r.Text.ToString) + 5).ToString
                        Else
                            Label54.Text = ""
                        End If
                        If a >= 7 Then
                            Label55.Text = (Val(start_r.Text.ToString) + 6).ToString
                        Else
                            Label55.Text = ""
                        End If
                        If a >= 8 Then
                            Label56.Text = (Val(start_r.Text.ToString) + 7).ToString
                        Else
                            Label56.Text = ""
                        End If
                        If a >= 9 Then
                            Label57.Text = (Val(start_r.Text.ToString) + 8).ToString
                        Else
                            Label57.Text = ""
                        End If
                        If a >= 10 Then
                            Label58.Text = (Val(start_r.Text.ToString) + 9).ToString
                        Else
                            Label58.Text = ""
                        End If
                        If a >= 11 Then
                            Label59.Text = (Val(start_r.Text.ToString) + 10).ToString
                        Else
                            Label59.Text = ""
                        End If
                        If a >= 12 Then
                            Label60.Text = (Val(start_r.Text.ToString) + 11).ToString
                        Else
                            Label60.Text = ""
                        End If
                        If a >= 13 Then
                            Label61.Text = (Val(start_r.Text.ToString) + 12).ToString
                        Else
                            Label61.Text = ""
                        End If
                        If a >= 14 Then
                            Label62.Text = (Val(start_r.Text.ToString) + 13).ToString
                        Else
                            Label62.Text = ""
                        End If
                        If a >= 15 Then
                            Label63.Text = (Val(start_r.Text.ToString) + 14).ToString
                        Else
                            Label63.Text = ""
                        End If
                        If a >= 16 Then
                            Label64.Text = (Val(start_r.Text.ToString) + 15).ToString
                        Else
                            Label64.Text = ""
                        End If


                    End If
                End If


                If Sel_funz_combo.SelectedIndex = 3 Or Sel_funz_combo.SelectedIndex = 4 Then
                    If problema = False Then
                        ' Register reads hand the whole reply to compila_panel_multi. This is
                        ' skipped when a TCP exception has set problema.
                        compila_panel_multi(dati_ricevuti)

                    End If
                End If

            End If
        End With
    End Sub 'fine procedura invio comando


#End Region

End Class
