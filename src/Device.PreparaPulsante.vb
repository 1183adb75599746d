' Turns one button press on the device form into a single Modbus write request and sends it.
' prepara_pulsante clears the shared valore and impostazione arrays, calls inizializza and sets
' the slave address in comando. It then runs the block whose Command value matches
' indice_pulsante: that block reads form controls, maps them to device codes or scaled integers
' for the model named in dispositivo.disp, and stores the function code, start register, value
' bytes and data bytes in comando. A range failure shows a message in the language picked by
' lingua_i, lingua_e or lingua_f and leaves before anything is built. Otherwise crea_comando and
' controlla_dispositivo run, the request goes out by serial port or TCP, and
' button_single_poll_Click refreshes the form.
Imports Microsoft.VisualBasic.FileIO
Imports System.IO
Imports System.Math

Partial Public Class Device
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' indice_pulsante is compared with Command members block by block. The blocks are separate If
    ''' statements, not an ElseIf chain, so two blocks run together only where one If names two
    ''' members, as WRT_PUP and WRT_SAFE do. Fields of comando that the matching block does not set
    ''' keep the value they held on entry. A code that matches no block still reaches the address
    ''' check and crea_comando, with comando as the address step and inizializza left it.
    ''' </summary>
    Public Sub prepara_pulsante(ByVal indice_pulsante As Byte)  'gestione pulsanti

        ' c keeps the number in true_add.Text while a request goes to address 0xFF, so the text
        ' box can be written back after the send. It is a Byte, so it holds only 0 to 255.
        Dim c As Byte
        ' prep1 is the working value of nearly every block, and prep2 to prep8 hold the extra
        ' channels of the multi-register writes. Single keeps about seven significant digits,
        ' which covers the 16-bit register values built here.
        Dim prep1 As Single
        Dim prep2 As Single
        Dim prep3 As Single
        Dim prep4 As Single
        Dim prep5 As Single
        Dim prep6 As Single
        Dim prep7 As Single
        Dim prep8 As Single
        ' Indices 1 to 4 hold the four characters that WRT_NAME and OFF_FRMWR pack into two
        ' registers; index 0 is declared but not read by either.
        Dim letto(4) As Char
        Dim ingr As Integer
        ' scala_ch_en and scala_cjc are multipliers chosen from tipo(0) and tipo(1). Locals with
        ' no initializer start at 0, so a tipo value in none of the Case lists scales the entered
        ' number to 0, and 0 is what gets written.
        Dim scala_ch_en As UInt16
        Dim scala_cjc As UInt16
        'FORMATO PACCHETTO PARAMETRI : PA 2 file
        'Bus address; scrivere indirizzo
        'Baud rate in 4 bit; baud rate TSD
        'n stop; stop TSD ok
        'modality; modalita rs485 TSD ok
        'parity bit;  parita. TSD 0 PARI; 1 dispari; 2 forzati 1; 3 forzati 0
        'delay; valore inserito tra 1 e 25
        'rs232 mode 0 no protcol; 1 protocol; 0 da TSD solo no protocol
        'device; valore inserito in base al primo foglio
        'number input analog 
        'number output digital
        'n output analog

        prep1 = 0.0    'valore per vittualizzazione grafica
        ' prep1 was set to 0 just above, so every toggle below whose button colour is neither gray
        ' nor red, and every checkbox pair left in neither state, sends 0.
        Dim i_ter As Integer

        'Initialize input value
        For i_ter = 0 To 7
            ' impostazione holds the device code per channel and valore the raw selection; both
            ' live outside this method. Clearing indices 0 to 7 first means any channel a block
            ' skips is sent as code 0, not as a value left over from an earlier press.
            impostazione(i_ter) = 0
            valore(i_ter) = 0
        Next

        'initialize char array
        For i_ter = 0 To 4
            letto(i_ter) = Nothing
        Next

        inizializza()
        'update val of modbus nad deice of current form----------------------

        'start addr
        With comando
            ' When collaudo is True and address_comando is 0, address 1 is used instead. Any other
            ' combination takes address_comando unchanged, and the check near the end rejects an
            ' address outside 1 to 247 for most commands.
            If collaudo = True And address_comando = 0 Then
                .indirizzo_ter = 1
            Else
                ' The address is set before any block runs, so the blocks for WRT_TIM_ADDR and for
                ' the Case Else under WRT_SYNC can overwrite it with 0xFF.
                .indirizzo_ter = address_comando
            End If

            '------------------------
            '-----------------------Read output val parameters-----------------------
            '--------------------------------------------------------------------
            If indice_pulsante = Command.WRT_INPUT Then

                ' Each model string picks its own table from combo box index to input code and its
                ' own register layout. A model that matches no Case leaves every request field as
                ' this block found it.
                Select Case dispositivo.disp
                    Case "DAT10014", "DAT10015", "DAT10017-I", "DAT10017-V", "DAT10016", "DAT10018", "DAT10019", "DAT3018-P", "DAT3016-P", "DAT3019", _
                       "DAT3015P-I", "DAT3015P-V", "DAT3017P-I", "DAT3017P-V"
                        ' The loop stops at n_analog_i - 1, so only the combo boxes of channels
                        ' the model has are read. Channels 4 to 7 are read only when n_analog_i is
                        ' 8.
                        For i_ter = 0 To dispositivo.n_analog_i - 1

                            If i_ter = 0 Then

                                ' SelectedIndex is -1 when nothing is chosen. No table below has
                                ' an entry for -1, so such a channel keeps code 0 from the reset.
                                valore(i_ter) = Cmb_inputtype0.SelectedIndex

                            End If
                            If i_ter = 1 Then

                                valore(i_ter) = Cmb_inputtype1.SelectedIndex

                            End If
                            If i_ter = 2 Then

                                valore(i_ter) = Cmb_inputtype2.SelectedIndex

                            End If
                            If i_ter = 3 Then

                                valore(i_ter) = Cmb_inputtype3.SelectedIndex

                            End If
                            ' The upper four combo boxes are read only for eight-channel models.
                            ' On a model with n_analog_i between 5 and 7 the loop reaches channels
                            ' 4 and up, but valore for those channels stays 0.
                            If dispositivo.n_analog_i = 8 Then
                                If i_ter = 4 Then

                                    valore(i_ter) = Cmb_inputtype4.SelectedIndex

                                End If
                                If i_ter = 5 Then

                                    valore(i_ter) = Cmb_inputtype5.SelectedIndex

                                End If
                                If i_ter = 6 Then

                                    valore(i_ter) = Cmb_inputtype6.SelectedIndex

                                End If
                                If i_ter = 7 Then

                                    valore(i_ter) = Cmb_inputtype7.SelectedIndex

                                End If

                            End If

                            ' This second switch on the same model string sits inside the loop.
                            ' The channel reading above is shared by all these models, while the
                            ' code table differs by model family.
                            Select Case dispositivo.disp
                                Case "DAT10016", "DAT10018", "DAT3016-P", "DAT3018-P"
                                    ' Table for DAT10016, DAT10018, DAT3016-P and DAT3018-P:
                                    ' indexes 0 to 3 map to themselves and indexes 4 to 11 map to
                                    ' codes 8 to 15, skipping 4 to 7. For example index 5 gives
                                    ' code 9. Indexes above 11 keep code 0.
                                    If valore(i_ter) = 0 Then

                                        impostazione(i_ter) = 0
                                    End If
                                    If valore(i_ter) = 1 Then

                                        impostazione(i_ter) = 1

                                    End If
                                    If valore(i_ter) = 2 Then

                                        impostazione(i_ter) = 2

                                    End If
                                    If valore(i_ter) = 3 Then

                                        impostazione(i_ter) = 3
                                    End If
                                    If valore(i_ter) = 4 Then

                                        impostazione(i_ter) = 8

                                    End If
                                    If valore(i_ter) = 5 Then

                                        impostazione(i_ter) = 9

                                    End If
                                    If valore(i_ter) = 6 Then

                                        impostazione(i_ter) = 10

                                    End If
                                    If valore(i_ter) = 7 Then

                                        impostazione(i_ter) = 11

                                    End If
                                    If valore(i_ter) = 8 Then

                                        impostazione(i_ter) = 12

                                    End If
                                    If valore(i_ter) = 9 Then

                                        impostazione(i_ter) = 13

                                    End If
                                    If valore(i_ter) = 10 Then

                                        impostazione(i_ter) = 14

                                    End If
                                    If valore(i_ter) = 11 Then

                                        impostazione(i_ter) = 15

                                    End If
                                Case "DAT10015"
                                    ' DAT10015 has one non-zero entry, and its code depends on the
                                    ' channel: index 1 gives 4 on channels 0 to 3 and 5 on
                                    ' channels 4 and up.
                                    If valore(i_ter) = 0 Then

                                        impostazione(i_ter) = 0
                                    End If
                                    If i_ter < 4 Then
                                        If valore(i_ter) = 1 Then
                                            impostazione(i_ter) = 4
                                        End If
                                    ElseIf i_ter > 3 Then
                                        If valore(i_ter) = 1 Then
                                            impostazione(i_ter) = 5
                                        End If
                                    End If

                                Case "DAT10017-I", "DAT3015P-I", "DAT3017P-I"
                                    ' For DAT3015P-I, Exit For ends the whole channel loop at
                                    ' channel 4, so channels 4 to 7 keep code 0 even when
                                    ' n_analog_i is larger. The same check for DAT3015P-V sits in
                                    ' the next Case.
                                    If i_ter = 4 And dispositivo.disp = "DAT3015P-I" Then
                                        Exit For
                                    End If
                                    ' The current variants map index 1 to code 5, while the
                                    ' voltage variants below map it to 4. Any other index keeps 0.
                                    If valore(i_ter) = 0 Then
                                        impostazione(i_ter) = 0
                                    End If
                                    If valore(i_ter) = 1 Then
                                        impostazione(i_ter) = 5
                                    End If
                                Case "DAT10017-V", "DAT3015P-V", "DAT3017P-V"
                                    If i_ter = 4 And dispositivo.disp = "DAT3015P-V" Then
                                        Exit For
                                    End If

                                    ' Same two-entry table as the current variants, except that
                                    ' index 1 gives code 4.
                                    If valore(i_ter) = 0 Then
                                        impostazione(i_ter) = 0
                                    End If
                                    If valore(i_ter) = 1 Then
                                        impostazione(i_ter) = 4
                                    End If

                                Case "DAT10014", "DAT10019", "DAT3019"
                                    ' Table for DAT10014, DAT10019 and DAT3019: indexes 0, 1 and 2
                                    ' keep their value, 3 to 6 become 5 to 8, and 7 and 8 become 3
                                    ' and 4. For example index 7 gives code 3.
                                    If valore(i_ter) = 0 Then
                                        impostazione(i_ter) = 0
                                    End If
                                    If valore(i_ter) = 1 Then
                                        impostazione(i_ter) = 1
                                    End If
                                    If valore(i_ter) = 2 Then
                                        impostazione(i_ter) = 2
                                    End If
                                    If valore(i_ter) = 3 Then
                                        impostazione(i_ter) = 5
                                    End If
                                    If valore(i_ter) = 4 Then
                                        impostazione(i_ter) = 6
                                    End If
                                    If valore(i_ter) = 5 Then
                                        impostazione(i_ter) = 7
                                    End If
                                    If valore(i_ter) = 6 Then
                                        impostazione(i_ter) = 8
                                    End If
                                    If valore(i_ter) = 7 Then
                                        impostazione(i_ter) = 3
                                    End If
                                    If valore(i_ter) = 8 Then
                                        impostazione(i_ter) = 4
                                    End If

                            End Select

                        Next


                        ' For DAT10016 and DAT3016-P the raw selections of channels 4 to 7 are
                        ' zeroed. The bytes sent for those channels come from impostazione, not
                        ' from valore.
                        If dispositivo.disp = "DAT10016" Or dispositivo.disp = "DAT3016-P" Then
                            valore(4) = 0
                            valore(5) = 0
                            valore(6) = 0
                            valore(7) = 0
                        End If
                        ' Function 16 writes consecutive registers starting at 0x000A. With one
                        ' register the byte count is 2; the If below widens the write to two
                        ' registers and four bytes.
                        .funzion_ter = 16
                        .start_hi_ter = &H0
                        .start_low_ter = &HA
                        .n_reg_hi_ter = &H0
                        .n_reg_low_ter = &H1
                        .byte_count_ter = &H2
                        ' Two 4-bit codes share each byte, with the higher channel in the high
                        ' nibble. Example: channel 0 code 8 and channel 1 code 3 give 3 * 16 + 8 =
                        ' 56 (0x38) in bite_val(1), and bite_val(0) packs channels 3 and 2 the
                        ' same way. Every table above stays within 0 to 15, so no code spills into
                        ' the next nibble.
                        .bite_val(1) = impostazione(1) * 16 + impostazione(0)
                        .bite_val(0) = impostazione(3) * 16 + impostazione(2)
                        ' Eight-channel models, DAT10016 and DAT3016-P send a second register for
                        ' channels 4 to 7. For the latter two these codes are whatever the loop
                        ' produced, or 0 from the reset when n_analog_i stopped the loop at
                        ' channel 3.
                        If dispositivo.n_analog_i = 8 Or dispositivo.disp = "DAT10016" Or dispositivo.disp = "DAT3016-P" Then
                            .n_reg_low_ter = &H2
                            .byte_count_ter = &H4
                            .bite_val(3) = impostazione(5) * 16 + impostazione(4)
                            .bite_val(2) = impostazione(7) * 16 + impostazione(6)
                        End If

                    Case "DAT3014"
                        ' The single-channel models use SelectedIndex + 1, so their tables start
                        ' at 1. An empty selection (-1) becomes 0, which matches no row and sends
                        ' code 0.
                        valore(0) = Cmb_inputtype0.SelectedIndex + 1

                        If valore(0) = 1 Then
                            ' Entries 1 to 6 become codes 23 to 28, and entries 7 and 8 become 8
                            ' and 7, in swapped order.
                            impostazione(0) = 23
                        End If
                        If valore(0) = 2 Then
                            impostazione(0) = 24
                        End If
                        If valore(0) = 3 Then
                            impostazione(0) = 25
                        End If
                        If valore(0) = 4 Then
                            impostazione(0) = 26
                        End If
                        If valore(0) = 5 Then
                            impostazione(0) = 27
                        End If
                        If valore(0) = 6 Then
                            impostazione(0) = 28
                        End If
                        If valore(0) = 7 Then
                            impostazione(0) = 8
                        End If
                        If valore(0) = 8 Then
                            impostazione(0) = 7
                        End If
                        ' Function 6 writes one register. The code goes in the low byte of
                        ' register 0x000A with a zero high byte, so entry 1 writes 0x0017.
                        .funzion_ter = 6
                        .start_hi_ter = &H0
                        .start_low_ter = &HA
                        .n_reg_hi_ter = &H0
                        .n_reg_low_ter = impostazione(0)

                    Case "DAT3016", "DAT3018"

                        valore(0) = Cmb_inputtype0.SelectedIndex + 1

                        ' Entries 1 to 4 keep their value and entries 5 to 12 become 14 to 21; for
                        ' example entry 6 gives 15. Anything else, including an empty selection,
                        ' sends 0.
                        If valore(0) = 1 Then
                            impostazione(0) = 1
                        End If
                        If valore(0) = 2 Then
                            impostazione(0) = 2
                        End If
                        If valore(0) = 3 Then
                            impostazione(0) = 3
                        End If
                        If valore(0) = 4 Then

                            impostazione(0) = 4

                        End If
                        If valore(0) = 5 Then
                            impostazione(0) = 14
                        End If
                        If valore(0) = 6 Then
                            impostazione(0) = 15
                        End If
                        If valore(0) = 7 Then
                            impostazione(0) = 16
                        End If
                        If valore(0) = 8 Then
                            impostazione(0) = 17
                        End If
                        If valore(0) = 9 Then
                            impostazione(0) = 18
                        End If
                        If valore(0) = 10 Then
                            impostazione(0) = 19
                        End If
                        If valore(0) = 11 Then
                            impostazione(0) = 20
                        End If
                        If valore(0) = 12 Then
                            impostazione(0) = 21
                        End If
                        ' Same single-register write to 0x000A as for DAT3014; only the code table
                        ' differs.
                        .funzion_ter = 6
                        .start_hi_ter = &H0
                        .start_low_ter = &HA
                        .n_reg_hi_ter = &H0
                        .n_reg_low_ter = impostazione(0)


                    Case "DAT3011"
                        ' DAT3011 puts both channel codes in one register, channel 1 in the high
                        ' byte and channel 0 in the low byte.
                        For i_ter = 0 To dispositivo.n_analog_i - 1
                            If i_ter = 0 Then

                                valore(i_ter) = Cmb_inputtype0.SelectedIndex

                            End If
                            If i_ter = 1 Then
                                ' Channel 1 shifts every non-zero selection up by one, so its list
                                ' never produces code 1: index 0 gives 0, index 1 gives 2, and
                                ' index 3 gives 4.
                                If Cmb_inputtype1.SelectedIndex = 0 Then
                                    valore(i_ter) = Cmb_inputtype1.SelectedIndex
                                Else
                                    valore(i_ter) = Cmb_inputtype1.SelectedIndex + 1
                                End If

                            End If



                            ' The table maps 0 to 18 onto the same values. A higher value, which
                            ' only the shift on channel 1 can make, keeps code 0 from the reset.
                            If valore(i_ter) = 0 Then
                                impostazione(i_ter) = 0

                            End If
                            If valore(i_ter) = 1 Then
                                impostazione(i_ter) = 1

                            End If
                            If valore(i_ter) = 2 Then
                                impostazione(i_ter) = 2

                            End If
                            If valore(i_ter) = 3 Then
                                impostazione(i_ter) = 3
                            End If
                            If valore(i_ter) = 4 Then
                                impostazione(i_ter) = 4

                            End If
                            If valore(i_ter) = 5 Then
                                impostazione(i_ter) = 5

                            End If
                            If valore(i_ter) = 6 Then
                                impostazione(i_ter) = 6

                            End If
                            If valore(i_ter) = 7 Then
                                impostazione(i_ter) = 7

                            End If
                            If valore(i_ter) = 8 Then
                                impostazione(i_ter) = 8

                            End If
                            If valore(i_ter) = 9 Then
                                impostazione(i_ter) = 9

                            End If
                            If valore(i_ter) = 10 Then
                                impostazione(i_ter) = 10

                            End If
                            If valore(i_ter) = 11 Then
                                impostazione(i_ter) = 11

                            End If
                            If valore(i_ter) = 12 Then
                                impostazione(i_ter) = 12

                            End If
                            If valore(i_ter) = 13 Then
                                impostazione(i_ter) = 13

                            End If
                            If valore(i_ter) = 14 Then
                                impostazione(i_ter) = 14

                            End If
                            If valore(i_ter) = 15 Then
                                impostazione(i_ter) = 15

                            End If
                            If valore(i_ter) = 16 Then
                                impostazione(i_ter) = 16

                            End If
                            If valore(i_ter) = 17 Then
                                impostazione(i_ter) = 17

                            End If
                            If valore(i_ter) = 18 Then
                                impostazione(i_ter) = 18

                            End If
                        Next


                        ' The register address spans two bytes: 0x04 and 0xC0 give register 0x04C0
                        ' (1216). For example codes 4 on channel 1 and 2 on channel 0 write the
                        ' value 0x0402.
                        .funzion_ter = 6
                        .start_hi_ter = &H4
                        .start_low_ter = &HC0
                        .n_reg_hi_ter = impostazione(1)
                        .n_reg_low_ter = impostazione(0)

                    Case "DAT3012"
                        ' Same layout and register as DAT3011, but channel 1 is not shifted, so
                        ' code 1 can be reached on both channels.
                        For i_ter = 0 To dispositivo.n_analog_i - 1

                            If i_ter = 0 Then

                                valore(i_ter) = Cmb_inputtype0.SelectedIndex

                            End If
                            If i_ter = 1 Then

                                valore(i_ter) = Cmb_inputtype1.SelectedIndex

                            End If

                            If valore(i_ter) = 0 Then
                                impostazione(i_ter) = 0

                            End If
                            If valore(i_ter) = 1 Then
                                impostazione(i_ter) = 1

                            End If
                            If valore(i_ter) = 2 Then
                                impostazione(i_ter) = 2

                            End If
                            If valore(i_ter) = 3 Then
                                impostazione(i_ter) = 3
                            End If
                            If valore(i_ter) = 4 Then
                                impostazione(i_ter) = 4

                            End If
                            If valore(i_ter) = 5 Then
                                impostazione(i_ter) = 5

                            End If
                            If valore(i_ter) = 6 Then
                                impostazione(i_ter) = 6

                            End If
                            If valore(i_ter) = 7 Then
                                impostazione(i_ter) = 7

                            End If
                            If valore(i_ter) = 8 Then
                                impostazione(i_ter) = 8

                            End If
                            If valore(i_ter) = 9 Then
                                impostazione(i_ter) = 9

                            End If
                            If valore(i_ter) = 10 Then
                                impostazione(i_ter) = 10

                            End If
                            If valore(i_ter) = 11 Then
                                impostazione(i_ter) = 11

                            End If
                            If valore(i_ter) = 12 Then
                                impostazione(i_ter) = 12

                            End If
                            If valore(i_ter) = 13 Then
                                impostazione(i_ter) = 13

                            End If
                            If valore(i_ter) = 14 Then
                                impostazione(i_ter) = 14

                            End If
                            If valore(i_ter) = 15 Then
                                impostazione(i_ter) = 15

                            End If
                            If valore(i_ter) = 16 Then
                                impostazione(i_ter) = 16

                            End If
                            If valore(i_ter) = 17 Then
                                impostazione(i_ter) = 17

                            End If
                            If valore(i_ter) = 18 Then
                                impostazione(i_ter) = 18

                            End If

                        Next

                        .funzion_ter = 6
                        .start_hi_ter = &H4
                        .start_low_ter = &HC0
                        .n_reg_hi_ter = impostazione(1)
                        .n_reg_low_ter = impostazione(0)
                    Case "DAT3022", "DAT3024"

                        ' These output models loop over n_analog_o, not n_analog_i. Each channel
                        ' is a single bit: index 0 gives 0, index 1 gives 1, and any other index
                        ' stays 0.
                        For i_ter = 0 To dispositivo.n_analog_o - 1
                            If i_ter = 0 Then

                                valore(i_ter) = Cmb_inputtype0.SelectedIndex

                            End If
                            If i_ter = 1 Then

                                valore(i_ter) = Cmb_inputtype1.SelectedIndex

                            End If
                            If i_ter = 2 Then

                                valore(i_ter) = Cmb_inputtype2.SelectedIndex

                            End If
                            If i_ter = 3 Then

                                valore(i_ter) = Cmb_inputtype3.SelectedIndex

                            End If

                            If valore(i_ter) = 0 Then
                                impostazione(i_ter) = 0

                            End If
                            If valore(i_ter) = 1 Then
                                impostazione(i_ter) = 1

                            End If

                        Next

                        .funzion_ter = 6
                        .start_hi_ter = &H0
                        .start_low_ter = &HD
                        .n_reg_hi_ter = &H0
                        ' The four bits form the low byte of register 0x000D, channel 0 in bit 0
                        ' up to channel 3 in bit 3. For example channels 0 and 2 set give 1 + 4 =
                        ' 5. Channels beyond n_analog_o keep 0 from the reset.
                        .n_reg_low_ter = impostazione(3) * 8 + impostazione(2) * 4 + impostazione(1) * 2 + impostazione(0)
                    ' Same reading, bit packing and register as the previous Case, for these two
                    ' model strings.
                    Case "DAT3024ISO", "DAT10024"

                        For i_ter = 0 To dispositivo.n_analog_o - 1
                            If i_ter = 0 Then

                                valore(i_ter) = Cmb_inputtype0.SelectedIndex

                            End If
                            If i_ter = 1 Then

                                valore(i_ter) = Cmb_inputtype1.SelectedIndex

                            End If
                            If i_ter = 2 Then

                                valore(i_ter) = Cmb_inputtype2.SelectedIndex

                            End If
                            If i_ter = 3 Then

                                valore(i_ter) = Cmb_inputtype3.SelectedIndex

                            End If

                            If valore(i_ter) = 0 Then
                                impostazione(i_ter) = 0

                            End If
                            If valore(i_ter) = 1 Then
                                impostazione(i_ter) = 1

                            End If

                        Next

                        .funzion_ter = 6
                        .start_hi_ter = &H0
                        .start_low_ter = &HD
                        .n_reg_hi_ter = &H0
                        .n_reg_low_ter = impostazione(3) * 8 + impostazione(2) * 4 + impostazione(1) * 2 + impostazione(0)
                    Case "DAT3010"
                        ' Entries 1 to 8 keep their value, 9 to 16 become 14 to 21, and 17 to 20
                        ' become 23 to 26. The result goes to register 0x0011, where the other
                        ' single-channel models use 0x000A.
                        valore(0) = Cmb_inputtype0.SelectedIndex + 1

                        If valore(0) = 1 Then
                            impostazione(0) = 1
                        End If
                        If valore(0) = 2 Then
                            impostazione(0) = 2
                        End If
                        If valore(0) = 3 Then
                            impostazione(0) = 3
                        End If
                        If valore(0) = 4 Then
                            impostazione(0) = 4
                        End If
                        If valore(0) = 5 Then
                            impostazione(0) = 5
                        End If
                        If valore(0) = 6 Then
                            impostazione(0) = 6
                        End If
                        If valore(0) = 7 Then
                            impostazione(0) = 7
                        End If
                        If valore(0) = 8 Then
                            impostazione(0) = 8
                        End If
                        If valore(0) = 9 Then
                            impostazione(0) = 14
                        End If
                        If valore(0) = 10 Then
                            impostazione(0) = 15
                        End If
                        If valore(0) = 11 Then
                            impostazione(0) = 16
                        End If
                        If valore(0) = 12 Then
                            impostazione(0) = 17
                        End If
                        If valore(0) = 13 Then
                            impostazione(0) = 18
                        End If
                        If valore(0) = 14 Then
                            impostazione(0) = 19
                        End If
                        If valore(0) = 15 Then
                            impostazione(0) = 20
                        End If
                        If valore(0) = 16 Then
                            impostazione(0) = 21
                        End If
                        If valore(0) = 17 Then
                            impostazione(0) = 23
                        End If
                        If valore(0) = 18 Then
                            impostazione(0) = 24
                        End If
                        If valore(0) = 19 Then
                            impostazione(0) = 25
                        End If
                        If valore(0) = 20 Then
                            impostazione(0) = 26
                        End If
                        .funzion_ter = 6
                        .start_hi_ter = &H0
                        .start_low_ter = &H11
                        .n_reg_hi_ter = &H0
                        .n_reg_low_ter = impostazione(0)

                    Case "DAT1485"

                        ' DAT1485 uses the zero-based index: 0 to 3 stay, 4 to 11 become 7 to 14,
                        ' and 12 to 19 become 16 to 23, skipping 15. Any index above 19 gives code
                        ' 0.
                        valore(0) = Cmb_inputtype0.SelectedIndex

                        If valore(0) = 0 Then
                            impostazione(0) = 0
                        End If
                        If valore(0) = 1 Then
                            impostazione(0) = 1
                        End If
                        If valore(0) = 2 Then
                            impostazione(0) = 2
                        End If
                        If valore(0) = 3 Then
                            impostazione(0) = 3
                        End If
                        If valore(0) = 4 Then
                            impostazione(0) = 7

                        End If
                        If valore(0) = 5 Then
                            impostazione(0) = 8

                        End If
                        If valore(0) = 6 Then
                            impostazione(0) = 9

                        End If
                        If valore(0) = 7 Then
                            impostazione(0) = 10

                        End If
                        If valore(0) = 8 Then
                            impostazione(0) = 11

                        End If
                        If valore(0) = 9 Then
                            impostazione(0) = 12

                        End If
                        If valore(0) = 10 Then
                            impostazione(0) = 13

                        End If
                        If valore(0) = 11 Then
                            impostazione(0) = 14

                        End If
                        If valore(0) = 12 Then
                            impostazione(0) = 16

                        End If
                        If valore(0) = 13 Then
                            impostazione(0) = 17

                        End If
                        If valore(0) = 14 Then
                            impostazione(0) = 18

                        End If
                        If valore(0) = 15 Then
                            impostazione(0) = 19

                        End If
                        If valore(0) = 16 Then
                            impostazione(0) = 20

                        End If
                        If valore(0) = 17 Then
                            impostazione(0) = 21

                        End If
                        If valore(0) = 18 Then
                            impostazione(0) = 22

                        End If
                        If valore(0) = 19 Then
                            impostazione(0) = 23

                        End If

                        ' Codes 0, 1, 2, 3, 16, 17, 22 and 23 are written alone with function 6.
                        ' Every other code is written with function 16 to two registers: 0x000A
                        ' gets the code and 0x000B gets the cmb_sel_grado index, each with a zero
                        ' high byte.
                        Select Case impostazione(0)
                            Case 0, 1, 2, 3, 16, 17, 22, 23
                                .funzion_ter = 6
                                .start_hi_ter = &H0
                                .start_low_ter = &HA
                                .n_reg_hi_ter = &H0
                                .n_reg_low_ter = impostazione(0)
                            Case Else
                                .funzion_ter = 16
                                .start_hi_ter = &H0
                                .start_low_ter = &HA
                                .n_reg_hi_ter = &H0
                                .n_reg_low_ter = &H2
                                .byte_count_ter = &H4
                                .bite_val(0) = &H0
                                .bite_val(1) = impostazione(0)
                                .bite_val(2) = &H0
                                .bite_val(3) = cmb_sel_grado.SelectedIndex
                        End Select


                    Case "DAT3025"
                        ' Only entries 1 and 2 map; either code goes to register 0x000A, and an
                        ' empty selection sends 0.
                        valore(0) = Cmb_inputtype0.SelectedIndex + 1

                        If valore(0) = 1 Then
                            impostazione(0) = 1
                        End If
                        If valore(0) = 2 Then
                            impostazione(0) = 2
                        End If

                        .funzion_ter = 6
                        .start_hi_ter = &H0
                        .start_low_ter = &HA
                        .n_reg_hi_ter = &H0
                        .n_reg_low_ter = impostazione(0)

                    Case "DAT2016"
                        ' Two channels, each mapped to one of the codes 1, 2, 3 or 7 to 14. A
                        ' second register carries a per-channel value from cmb_sel_grado for
                        ' channel 0 or cmb_sel_grado_ch1 for channel 1.
                        valore(0) = Cmb_inputtype0.SelectedIndex
                        valore(1) = Cmb_inputtype1.SelectedIndex
                        For i_ter = 0 To 1
                            If valore(i_ter) = 0 Then
                                impostazione(i_ter) = &H1
                            End If
                            If valore(i_ter) = 1 Then
                                impostazione(i_ter) = &H2
                            End If
                            If valore(i_ter) = 2 Then
                                impostazione(i_ter) = &H3
                            End If
                            If valore(i_ter) = 3 Then
                                impostazione(i_ter) = &H7
                            End If
                            If valore(i_ter) = 4 Then
                                impostazione(i_ter) = &H8
                            End If
                            If valore(i_ter) = 5 Then
                                impostazione(i_ter) = &H9
                            End If

                            If valore(i_ter) = 6 Then
                                impostazione(i_ter) = &HA
                            End If
                            If valore(i_ter) = 7 Then
                                impostazione(i_ter) = &HB
                            End If
                            If valore(i_ter) = 8 Then
                                impostazione(i_ter) = &HC
                            End If
                            If valore(i_ter) = 9 Then
                                impostazione(i_ter) = &HD
                            End If
                            If valore(i_ter) = 10 Then
                                impostazione(i_ter) = &HE
                            End If

                            ' Indexes 0 to 2 force the channel's second value to 0, and any other
                            ' index takes the channel's own combo box. valore(2) belongs to
                            ' channel 0 and valore(3) to channel 1.
                            Select Case valore(i_ter)
                                Case 0, 1, 2
                                    If i_ter = 0 Then
                                        valore(2) = 0
                                    End If
                                    If i_ter = 1 Then
                                        valore(3) = 0
                                    End If
                                Case Else

                                    If i_ter = 0 Then
                                        valore(2) = cmb_sel_grado.SelectedIndex
                                    End If
                                    If i_ter = 1 Then
                                        valore(3) = cmb_sel_grado_ch1.SelectedIndex
                                    End If
                            End Select

                        Next

                        ' Two registers from 0x000A. The first has channel 1's code in its high
                        ' byte and channel 0's in its low byte; the second has valore(3) high and
                        ' valore(2) low.
                        .funzion_ter = 16
                        .start_hi_ter = &H0
                        .start_low_ter = &HA
                        .n_reg_hi_ter = &H0
                        .n_reg_low_ter = &H2
                        .byte_count_ter = &H4

                        .bite_val(0) = impostazione(1)
                        .bite_val(1) = impostazione(0)
                        .bite_val(2) = valore(3)
                        .bite_val(3) = valore(2)

                    Case "DAT2014"
                        ' Codes 0x10 to 0x15 stand for indexes 0 to 5. The two registers follow
                        ' the same layout as the DAT2016 Case.
                        valore(0) = Cmb_inputtype0.SelectedIndex
                        valore(1) = Cmb_inputtype1.SelectedIndex
                        For i_ter = 0 To 1
                            If valore(i_ter) = 0 Then
                                impostazione(i_ter) = &H10
                            End If
                            If valore(i_ter) = 1 Then
                                impostazione(i_ter) = &H11
                            End If
                            If valore(i_ter) = 2 Then
                                impostazione(i_ter) = &H12
                            End If
                            If valore(i_ter) = 3 Then
                                impostazione(i_ter) = &H13
                            End If
                            If valore(i_ter) = 4 Then
                                impostazione(i_ter) = &H14
                            End If
                            If valore(i_ter) = 5 Then
                                impostazione(i_ter) = &H15
                            End If

                            Select Case valore(i_ter)
                                Case 16, 17
                                    If i_ter = 0 Then
                                        valore(2) = 0
                                    End If
                                    If i_ter = 1 Then
                                        valore(3) = 0
                                    End If
                                Case Else

                                    If i_ter = 0 Then
                                        valore(2) = cmb_sel_grado.SelectedIndex
                                    End If
                                    If i_ter = 1 Then
                                        valore(3) = cmb_sel_grado_ch1.SelectedIndex
                                    End If
                            End Select

                        Next

                        .funzion_ter = 16
                        .start_hi_ter = &H0
                        .start_low_ter = &HA
                        .n_reg_hi_ter = &H0
                        .n_reg_low_ter = &H2
                        .byte_count_ter = &H4

                        .bite_val(0) = impostazione(1)
                        .bite_val(1) = impostazione(0)
                        .bite_val(2) = valore(3)
                        .bite_val(3) = valore(2)

                    Case "DAT2015"
                        ' Codes 4 and 5 stand for indexes 0 and 1. Both second values are cleared
                        ' on each pass, so the second register is always written as 0.
                        valore(0) = Cmb_inputtype0.SelectedIndex
                        valore(1) = Cmb_inputtype1.SelectedIndex
                        For i_ter = 0 To 1
                            If valore(i_ter) = 0 Then
                                impostazione(i_ter) = &H4
                            End If
                            If valore(i_ter) = 1 Then
                                impostazione(i_ter) = &H5
                            End If

                            valore(2) = 0
                            valore(3) = 0
                        Next

                        .funzion_ter = 16
                        .start_hi_ter = &H0
                        .start_low_ter = &HA
                        .n_reg_hi_ter = &H0
                        .n_reg_low_ter = &H2
                        .byte_count_ter = &H4

                        .bite_val(0) = impostazione(1)
                        .bite_val(1) = impostazione(0)
                        .bite_val(2) = valore(3)
                        .bite_val(3) = valore(2)

                End Select
            End If

            '-------------------------------------------------------------------
            '--------------------------------------------------------------------
            If indice_pulsante = Command.SET_OFFCJC Then
                'cjc

                If dispositivo.disp <> "DAT1485" And dispositivo.disp <> "DAT2016" Then
                    If dispositivo.disp <> "DAT3025" Then

                        ' Offsets are typed as decimals and sent as scaled integers: times 100 for
                        ' most models, unscaled for DAT3025, and times 10 for DAT1485 and DAT2016.
                        ' For example 1.25 becomes 125. The string converts with the current
                        ' culture's decimal separator, and text that is not a number makes this
                        ' conversion throw.
                        prep1 = offset_cjc.Text.ToString * 100

                    Else

                        prep1 = offset_cjc.Text.ToString

                    End If
                Else
                    'DAT 1485 to 2016 ten times
                    prep1 = offset_cjc.Text.ToString * 10
                End If

                .funzion_ter = 6
                .start_hi_ter = &H0
                ' Offset register: 0x000C by default, 0x0013 for DAT3025 and 0x0010 for DAT3010.
                If dispositivo.disp <> "DAT3010" Then
                    If dispositivo.disp <> "DAT3025" Then

                        .start_low_ter = &HC
                    Else
                        .start_low_ter = &H13
                    End If
                Else

                    .start_low_ter = &H10
                End If

                ' The register is 16 bits, so a negative offset is sent as its two's complement.
                ' Adding 65536 turns -125 into 65411, which gives high byte 255 and low byte 131.
                ' A non-negative value splits directly, for example 300 into 1 and 44.
                If prep1 >= 0 Then
                    .n_reg_hi_ter = CInt(Int(prep1 / 256))
                    .n_reg_low_ter = CInt(prep1 - .n_reg_hi_ter * 256)
                Else
                    prep1 = prep1 + 65536
                    .n_reg_hi_ter = CInt(Int(prep1 / 256))
                    .n_reg_low_ter = CInt(prep1 - .n_reg_hi_ter * 256)
                End If
            End If

            '------------------------
            '------------------read address setting-----------------------------

            If indice_pulsante = Command.WRT_INITADD Then
                ' Val reads the leading number and gives 0 for text that does not start with one,
                ' so empty or non-numeric input fails the range check and nothing is sent.
                prep1 = Val(addr_device.Text.ToString)
                If prep1 < 1 Or prep1 > 247 Then
                    If lingua_i Then

                        MsgBox("Errore: indirizzo deve essere incluso tra 1 e 247", MsgBoxStyle.Exclamation)
                    ElseIf lingua_e Then

                        MsgBox("Error: address must be from 1 up to 247", MsgBoxStyle.Exclamation)

                    ElseIf lingua_f Then

                        MsgBox("Erreur: l'adresse doit être comprise entre 1 et 247", MsgBoxStyle.Exclamation)
                    End If
                    Exit Sub
                End If

                ' The new address goes in the low byte of register 0x0006. The request itself
                ' still goes to the current address set at the top.
                .funzion_ter = 6
                .start_hi_ter = &H0
                .start_low_ter = &H6
                .n_reg_hi_ter = &H0
                .n_reg_low_ter = prep1
            End If

            '-------------------------read parameters--------------------------------------


            If indice_pulsante = Command.WRT_COMMENT Then

                If dispositivo.disp <> "DAT3011" And dispositivo.disp <> "DAT3012" Then


                    ' The communication byte sums fields: baud code SelectedIndex + 1, stop
                    ' selection times 8, parity 0x20, 0x10 or 0x30 for indexes 1, 2 and 3, and
                    ' modality times 0x40. Example: baud index 3, stop 1, parity 1 and modality 1
                    ' give 4 + 8 + 32 + 64 = 108 (0x6C). Parity index 0 adds nothing.
                    prep1 = baud_rate_dev.SelectedIndex + 1

                    prep1 = prep1 + (stop_dev.SelectedIndex * &H8)
                    prep1 = prep1 + (modality_dev.SelectedIndex * &H40)

                    If Parity_dev.SelectedIndex = 0 Then
                        prep1 = prep1
                    End If
                    If Parity_dev.SelectedIndex = 1 Then
                        prep1 = prep1 + &H20
                    End If
                    If Parity_dev.SelectedIndex = 2 Then
                        prep1 = prep1 + &H10
                    End If
                    If Parity_dev.SelectedIndex = 3 Then
                        prep1 = prep1 + &H30
                    End If

                    ' Only DAT3024ISO and DAT10024 add 0x80 from Cmb_stop_bit here. With the
                    ' example above, index 1 gives 108 + 128 = 236 (0xEC).
                    If dispositivo.disp = "DAT3024ISO" Or dispositivo.disp = "DAT10024" Then
                        If Cmb_stop_bit.SelectedIndex = 0 Then
                            prep1 = prep1
                        End If
                        If Cmb_stop_bit.SelectedIndex = 1 Then
                            prep1 = prep1 + &H80
                        End If
                    End If
                    '---
                    .funzion_ter = 6
                    .start_hi_ter = &H0
                    ' The byte goes in the low half of register 0x0005, with a zero high half.
                    .start_low_ter = &H5
                    .n_reg_hi_ter = &H0
                    .n_reg_low_ter = prep1

                Else
                    ' On DAT3011 and DAT3012 the stop, parity and modality bits are included only
                    ' when what remains of fw_ver_dev.Text equals "D", or when the text is
                    ' "TALRIVAN". The remainder is what is left after lfw - 1 characters are
                    ' removed from index 1. Otherwise only the baud code goes into the high byte.
                    If fw_ver_dev.Text.Remove(1, lfw - 1) <> "D" And fw_ver_dev.Text <> "TALRIVAN" Then


                        prep1 = baud_rate_dev.SelectedIndex + 1

                    Else
                        prep1 = baud_rate_dev.SelectedIndex + 1

                        ' Same sums as above, but here Cmb_stop_bit adds 0x80 for both DAT3011 and
                        ' DAT3012.
                        prep1 = prep1 + (stop_dev.SelectedIndex * &H8)
                        prep1 = prep1 + (modality_dev.SelectedIndex * &H40)

                        If Parity_dev.SelectedIndex = 0 Then
                            prep1 = prep1
                        End If
                        If Parity_dev.SelectedIndex = 1 Then
                            prep1 = prep1 + &H20
                        End If
                        If Parity_dev.SelectedIndex = 2 Then
                            prep1 = prep1 + &H10
                        End If
                        If Parity_dev.SelectedIndex = 3 Then
                            prep1 = prep1 + &H30
                        End If

                        If Cmb_stop_bit.SelectedIndex = 0 Then
                            prep1 = prep1
                        End If
                        If Cmb_stop_bit.SelectedIndex = 1 Then
                            prep1 = prep1 + &H80
                        End If
                    End If

                    ' DAT3011 and DAT3012 keep communication and delay in one register 0x0012: the
                    ' communication byte goes high and the delay from delay_dev goes low, so both
                    ' are written together. Val gives 0 for non-numeric delay text, and here that
                    ' value is not range-checked.
                    .funzion_ter = 6
                    .start_hi_ter = &H0
                    .start_low_ter = &H12
                    .n_reg_hi_ter = prep1
                    .n_reg_low_ter = Val(delay_dev.Text.ToString)
                End If
            End If
            '-----------------------------------------------------------
            '--------------------pulsante name----------------------------
            If indice_pulsante = Command.WRT_NAME Then
                ' The request fields and all four bytes are rewritten on every pass. Only the
                ' fourth pass, when letto(1) to letto(4) are all filled, decides what is sent.
                For i_ter = 1 To 4
                    letto(i_ter) = Mid(name_dev.Text, i_ter, 1)

                    .funzion_ter = 16
                    .start_hi_ter = &H0
                    .start_low_ter = &H3
                    .n_reg_hi_ter = &H0
                    .n_reg_low_ter = &H2
                    .byte_count_ter = &H4


                    ' Characters go in swapped pairs: the name ABCD is sent as B, A, D, C, that is
                    ' 0x42 0x41 0x44 0x43, in two registers from 0x0003. The firmware text under
                    ' OFF_FRMWR is sent in plain order instead.
                    .bite_val(0) = AscW(letto(2))
                    .bite_val(1) = AscW(letto(1))
                    .bite_val(2) = AscW(letto(4))
                    .bite_val(3) = AscW(letto(3))

                Next

            End If

            '--------------------watchdog timer---------------------------------
            If indice_pulsante = Command.WRT_WDTHR Then
                ' Val gives 0 for non-numeric text, which fails the lower bound. Values from 1 to
                ' 255 pass on to the register write.
                prep1 = Val(wdt_timer_dev.Text.ToString)
                If prep1 < 1 Or prep1 > 255 Then
                    If lingua_i Then

                        MsgBox("Errore: il parametro watchdog deve essere incluso tra 1 e 254 (da 0,5 a 127 secondi)", MsgBoxStyle.Exclamation)
                    ElseIf lingua_e Then
                        MsgBox("Error: watchdog timer must be from 1 up to 254 (0.5 to 127 seconds)", MsgBoxStyle.Exclamation)
                    ElseIf lingua_f Then
                        MsgBox("Erreur: watchdog timer doit être comprise entre 1 et 254 (0,5 à 127 secondes)", MsgBoxStyle.Exclamation)
                    End If
                    Exit Sub
                End If
                .funzion_ter = 6
                .start_hi_ter = &H0
                ' Register for the watchdog value: 0x0008 for the first three lists, 0x000C for
                ' the next two and 0x000D for DAT3010. A model in none of the lists leaves
                ' start_low_ter as comando held it.
                Select Case dispositivo.disp
                    Case "DAT10014", "DAT10015", "DAT10016", "DAT10017-I", "DAT10017-V", "DAT10018", "DAT10019", "DAT3018-P", "DAT3019", "DAT3016-P", "DAT3015P-I", "DAT3015P-V", _
                    "DAT3017P-I", "DAT3017P-V"

                        .start_low_ter = &H8
                    Case "DAT3014", "DAT3015-I", "DAT3015-V", "DAT3016", "DAT3017-I", "DAT3017-V", "DAT3018", "DAT3022", "DAT3024", "DAT3028", "DAT3024ISO", "DAT10024", "DAT3148", "DAT3148H"
                        .start_low_ter = &H8
                    Case "DAT10148", "DAT1485", "DAT3025", "DAT2016", "DAT2014", "DAT2015"
                        .start_low_ter = &H8

                    Case "DAT10188", "DAT10130", "DAT3140", "DAT3130", "DAT3188", "DAT3138", "DAT3116"
                        .start_low_ter = &HC
                    Case "DAT3011", "DAT3012"
                        .start_low_ter = &HC
                    Case "DAT3010"
                        .start_low_ter = &HD
                End Select


                .n_reg_hi_ter = &H0
                ' The value goes in the low byte with a zero high byte.
                .n_reg_low_ter = prep1
            End If
            '---------------------------------
            'delay and comunication
            If indice_pulsante = Command.WRT_DELAY Then
                ' Same acceptance as the watchdog: Val of the text must lie between 1 and 255, or
                ' the message is shown and nothing is sent.
                prep1 = Val(delay_dev.Text.ToString)
                If prep1 < 1 Or prep1 > 255 Then
                    If lingua_i Then

                        MsgBox("Errore: il parametro delay deve essere incluso tra 1 e 254 (da 1 a 254 millisecondi)", MsgBoxStyle.Exclamation)


                    ElseIf lingua_e Then

                        MsgBox("Error: delay time must be from 1 up to 254 (1 to 254 milliseconds)", MsgBoxStyle.Exclamation)

                    ElseIf lingua_f Then

                        MsgBox("Erreur: delay time doit être compris entre 1 et 254 (1 à 254 millisecondes))", MsgBoxStyle.Exclamation)


                    End If
                    Exit Sub
                End If
                If dispositivo.disp <> "DAT3011" And dispositivo.disp <> "DAT3012" Then

                    ' Most models store the delay alone in the low byte of register 0x0007.
                    .funzion_ter = 6
                    .start_hi_ter = &H0
                    .start_low_ter = &H7
                    .n_reg_hi_ter = &H0
                    .n_reg_low_ter = prep1
                Else
                    ' DAT3011 and DAT3012 share register 0x0012 with the communication byte, which
                    ' WRT_COMMENT puts in the high byte. Here that high byte comes from comunicaz,
                    ' so the delay write carries it along.
                    .funzion_ter = 6
                    .start_hi_ter = &H0
                    .start_low_ter = &H12
                    .n_reg_hi_ter = comunicaz
                    .n_reg_low_ter = prep1
                End If


            End If

            '--------------------------------------------------------------
            'LED_EV
            If indice_pulsante = Command.PUP_EV Then
                If dispositivo.disp <> "DAT3011" And dispositivo.disp <> "DAT3012" Then
                    ' The button colour holds the state. Gray means off, so a press turns it red
                    ' and sends 255; red goes back to gray and sends 0. Any other colour changes
                    ' nothing and sends prep1's starting 0.
                    If PUP_EV_p.BackColor = Color.Gray Then
                        PUP_EV_p.BackColor = Color.Red
                        prep1 = 255

                    ElseIf PUP_EV_p.BackColor = Color.Red Then
                        PUP_EV_p.BackColor = Color.Gray
                        prep1 = 0

                    End If
                    'scrivere pup

                    .funzion_ter = 5
                    .start_hi_ter = &H0
                    ' Function 5 writes one coil: 255 in the high byte and 0 in the low byte make
                    ' 0xFF00, which Modbus reads as on, while 0x0000 is off. The coil address
                    ' depends on the model group: 0x22, 0x02, 0x0D, or 0x0A for the rest.
                    If dispositivo.disp = "DAT3130" Or dispositivo.disp = "DAT10188" Or dispositivo.disp = "DAT3188" Or dispositivo.disp = "DAT3140" Or dispositivo.disp = "DAT10130" Or dispositivo.disp = "DAT3138" Or dispositivo.disp = "DAT3116" Then
                        .start_low_ter = &H22
                    ElseIf dispositivo.disp = "DAT3148" Or dispositivo.disp = "DAT10148" Or dispositivo.disp = "DAT3148H" Then
                        .start_low_ter = &H2
                    ElseIf dispositivo.disp = "DAT3010" Then
                        .start_low_ter = &HD
                    Else
                        .start_low_ter = &HA
                    End If
                    .n_reg_hi_ter = prep1
                    .n_reg_low_ter = &H0
                Else
                    ' DAT3011 and DAT3012 have no separate coil for this. Register 0x000A holds
                    ' flags in its high byte, and this toggle adds or removes 4 from coils, so
                    ' coils 0x03 becomes 0x07. The whole high byte is taken from coils, so the
                    ' other flags sent are whatever coils holds.
                    If PUP_EV_p.BackColor = Color.Gray Then
                        PUP_EV_p.BackColor = Color.Red
                        .n_reg_hi_ter = coils + &H4

                    ElseIf PUP_EV_p.BackColor = Color.Red Then
                        PUP_EV_p.BackColor = Color.Gray
                        ' Subtracting assumes coils has the 4 set. If the colour is neither gray
                        ' nor red, n_reg_hi_ter keeps the value comando held.
                        .n_reg_hi_ter = coils - &H4

                    End If
                    'scrivere devinitivo

                    .funzion_ter = 6
                    .start_hi_ter = &H0
                    .start_low_ter = &HA

                    ' The low byte of register 0x000A is always sent as 0 on these models.
                    .n_reg_low_ter = &H0

                End If
            End If

            'LED WDT

            If indice_pulsante = Command.WDT_EV Then
                If dispositivo.disp <> "DAT3011" And dispositivo.disp <> "DAT3012" Then
                    ' Same colour toggle as PUP_EV. The watchdog event coil is 0x21, 0x01, 0x0C or
                    ' 0x09 depending on the model group.
                    If WDT_EV_p.BackColor = Color.Gray Then
                        WDT_EV_p.BackColor = Color.Red
                        prep1 = 255

                    ElseIf WDT_EV_p.BackColor = Color.Red Then
                        WDT_EV_p.BackColor = Color.Gray
                        prep1 = 0

                    End If
                    'scrivere wdt
                    .funzion_ter = 5
                    .start_hi_ter = &H0
                    If dispositivo.disp = "DAT3130" Or dispositivo.disp = "DAT10188" Or dispositivo.disp = "DAT3188" Or dispositivo.disp = "DAT3140" Or dispositivo.disp = "DAT10130" Or dispositivo.disp = "DAT3138" Or dispositivo.disp = "DAT3116" Then
                        .start_low_ter = &H21
                    ElseIf dispositivo.disp = "DAT3148" Or dispositivo.disp = "DAT10148" Or dispositivo.disp = "DAT3148H" Then
                        .start_low_ter = &H1
                    ElseIf dispositivo.disp = "DAT3010" Then
                        .start_low_ter = &HC
                    Else
                        .start_low_ter = &H9
                    End If

                    .n_reg_hi_ter = prep1
                    .n_reg_low_ter = &H0


                Else
                    'novita 
                    If WDT_EV_p.BackColor = Color.Gray Then
                        ' On DAT3011 and DAT3012 this is flag value 2 in the high byte of register
                        ' 0x000A; for example coils 0x04 becomes 0x06.
                        WDT_EV_p.BackColor = Color.Red
                        .n_reg_hi_ter = coils + &H2

                    ElseIf WDT_EV_p.BackColor = Color.Red Then
                        WDT_EV_p.BackColor = Color.Gray
                        .n_reg_hi_ter = coils - &H2

                    End If
                    'scrivere devinitivo

                    .funzion_ter = 6
                    .start_hi_ter = &H0
                    .start_low_ter = &HA

                    .n_reg_low_ter = &H0

                End If
            End If


            'enable wdt
            If indice_pulsante = Command.WDT_EN Then
                If dispositivo.disp <> "DAT3011" And dispositivo.disp <> "DAT3012" Then
                    ' Watchdog enable coil: 0x20, 0x00, 0x06 or 0x08 by model group.
                    If WDT_EN_p.BackColor = Color.Gray Then
                        WDT_EN_p.BackColor = Color.Red
                        prep1 = 255

                    ElseIf WDT_EN_p.BackColor = Color.Red Then
                        WDT_EN_p.BackColor = Color.Gray
                        prep1 = 0

                    End If

                    .funzion_ter = 5
                    .start_hi_ter = &H0
                    If dispositivo.disp = "DAT3130" Or dispositivo.disp = "DAT10188" Or dispositivo.disp = "DAT3188" Or dispositivo.disp = "DAT3140" Or dispositivo.disp = "DAT10130" Or dispositivo.disp = "DAT3138" Or dispositivo.disp = "DAT3116" Then
                        .start_low_ter = &H20
                    ElseIf dispositivo.disp = "DAT3148" Or dispositivo.disp = "DAT10148" Or dispositivo.disp = "DAT3148H" Then
                        .start_low_ter = &H0
                    ElseIf dispositivo.disp = "DAT3010" Then
                        .start_low_ter = &H6
                    Else
                        .start_low_ter = &H8
                    End If

                    .n_reg_hi_ter = prep1
                    .n_reg_low_ter = &H0
                Else
                    If WDT_EN_p.BackColor = Color.Gray Then
                        WDT_EN_p.BackColor = Color.Red
                        ' Flag value 1 in the same register 0x000A as the two toggles above; the
                        ' three flags 1, 2 and 4 do not overlap.
                        .n_reg_hi_ter = coils + &H1

                    ElseIf WDT_EN_p.BackColor = Color.Red Then
                        WDT_EN_p.BackColor = Color.Gray
                        .n_reg_hi_ter = coils - &H1

                    End If
                    'scrivere devinitivo

                    .funzion_ter = 6
                    .start_hi_ter = &H0
                    .start_low_ter = &HA

                    .n_reg_low_ter = &H0
                End If
            End If


            '-----------------------------
            'write parameter of input and output analog
            If indice_pulsante = Command.WRT_SYNC Then
                'write o

                Select Case dispositivo.disp
                    Case "DAT3022"

                        ' Output values are typed as decimals and sent times 1000. For example
                        ' 12.345 becomes 12345, split into high byte 48 and low byte 57 (48 * 256
                        ' + 57 = 12345).
                        prep1 = Sync_0.Text.ToString * 1000
                        prep2 = Sync_1.Text.ToString * 1000

                        ' Two registers from 0x0016, one per output in channel order, so the byte
                        ' count is 4.
                        .funzion_ter = 16
                        .start_hi_ter = &H0
                        .start_low_ter = &H16
                        .n_reg_hi_ter = &H0
                        .n_reg_low_ter = &H2
                        .byte_count_ter = &H4
                        ' Each channel goes through controlla_uscita_dispositivo, which reports in
                        ' controllo_uscita. The first failing channel ends the method before any
                        ' data byte is stored, so nothing is sent.
                        controlla_uscita_dispositivo(prep1, 0)
                        If controllo_uscita = False Then
                            Exit Sub
                        End If
                        controlla_uscita_dispositivo(prep2, 1)
                        If controllo_uscita = False Then
                            Exit Sub
                        End If
                        ' bite_val(0) is the high byte and bite_val(1) is the remainder, so the
                        ' pair gives back prep1 as a 16-bit value.
                        .bite_val(0) = Int(prep1 / 256)
                        .bite_val(1) = prep1 - .bite_val(0) * 256

                        .bite_val(2) = Int(prep2 / 256)
                        .bite_val(3) = prep2 - .bite_val(2) * 256

                    Case "DAT3024"
                        prep1 = Sync_0.Text.ToString * 1000
                        prep2 = Sync_1.Text.ToString * 1000
                        prep3 = Sync_2.Text.ToString * 1000
                        prep4 = Sync_3.Text.ToString * 1000

                        ' Four registers from 0x0016, one per channel in order, so eight bytes.
                        .funzion_ter = 16
                        .start_hi_ter = &H0
                        .start_low_ter = &H16
                        .n_reg_hi_ter = &H0
                        .n_reg_low_ter = &H4
                        .byte_count_ter = &H8



                        ' All four channels are checked before any byte is filled, so the request
                        ' is never half built.
                        controlla_uscita_dispositivo(prep1, 0)
                        If controllo_uscita = False Then
                            Exit Sub
                        End If
                        controlla_uscita_dispositivo(prep2, 1)
                        If controllo_uscita = False Then
                            Exit Sub
                        End If
                        controlla_uscita_dispositivo(prep3, 2)
                        If controllo_uscita = False Then
                            Exit Sub
                        End If
                        controlla_uscita_dispositivo(prep4, 3)
                        If controllo_uscita = False Then
                            Exit Sub
                        End If

                        .bite_val(0) = Int(prep1 / 256)
                        .bite_val(1) = prep1 - .bite_val(0) * 256

                        .bite_val(2) = Int(prep2 / 256)
                        .bite_val(3) = prep2 - .bite_val(2) * 256

                        .bite_val(4) = Int(prep3 / 256)
                        .bite_val(5) = prep3 - .bite_val(4) * 256

                        .bite_val(6) = Int(prep4 / 256)
                        .bite_val(7) = prep4 - .bite_val(6) * 256

                    Case "DAT3028"
                        prep1 = Sync_0.Text.ToString * 1000
                        prep2 = Sync_1.Text.ToString * 1000
                        prep3 = Sync_2.Text.ToString * 1000
                        prep4 = Sync_3.Text.ToString * 1000
                        prep5 = Sync_4.Text.ToString * 1000
                        prep6 = Sync_5.Text.ToString * 1000
                        prep7 = Sync_6.Text.ToString * 1000
                        prep8 = Sync_7.Text.ToString * 1000
                        ' Eight registers from 0x0016 take sixteen bytes.
                        .funzion_ter = 16
                        .start_hi_ter = &H0
                        .start_low_ter = &H16
                        .n_reg_hi_ter = &H0
                        .n_reg_low_ter = &H8
                        .byte_count_ter = &H10

                        controlla_uscita_dispositivo(prep1, 0)
                        If controllo_uscita = False Then
                            Exit Sub
                        End If
                        controlla_uscita_dispositivo(prep2, 1)
                        If controllo_uscita = False Then
                            Exit Sub
                        End If
                        controlla_uscita_dispositivo(prep3, 2)
                        If controllo_uscita = False Then
                            Exit Sub
                        End If
                        controlla_uscita_dispositivo(prep4, 3)
                        If controllo_uscita = False Then
                            Exit Sub
                        End If
                        controlla_uscita_dispositivo(prep5, 4)
                        If controllo_uscita = False Then
                            Exit Sub
                        End If
                        controlla_uscita_dispositivo(prep6, 5)
                        If controllo_uscita = False Then
                            Exit Sub
                        End If
                        controlla_uscita_dispositivo(prep7, 6)
                        If controllo_uscita = False Then
                            Exit Sub
                        End If
                        controlla_uscita_dispositivo(prep8, 7)
                        If controllo_uscita = False Then
                            Exit Sub
                        End If

                        ' DAT3028 registers are interleaved: 0x0016 to 0x0019 carry channels 0, 2,
                        ' 4 and 6, and 0x001A to 0x001D carry channels 1, 3, 5 and 7. The
                        ' single-output writes under WRT_OUT0 to WRT_OUT7 follow the same
                        ' even-then-odd order.
                        .bite_val(0) = Int(prep1 / 256)
                        .bite_val(1) = prep1 - .bite_val(0) * 256

                        .bite_val(2) = Int(prep3 / 256)
                        .bite_val(3) = prep3 - .bite_val(2) * 256

                        .bite_val(4) = Int(prep5 / 256)
                        .bite_val(5) = prep5 - .bite_val(4) * 256

                        .bite_val(6) = Int(prep7 / 256)
                        .bite_val(7) = prep7 - .bite_val(6) * 256

                        .bite_val(8) = Int(prep2 / 256)
                        .bite_val(9) = prep2 - .bite_val(8) * 256

                        .bite_val(10) = Int(prep4 / 256)
                        .bite_val(11) = prep4 - .bite_val(10) * 256

                        .bite_val(12) = Int(prep6 / 256)
                        .bite_val(13) = prep6 - .bite_val(12) * 256

                        .bite_val(14) = Int(prep8 / 256)
                        .bite_val(15) = prep8 - .bite_val(14) * 256

                    Case Else
                        ' Models without the outputs above send the fixed value 202 to register
                        ' 0x0000 at address 0xFF instead. c keeps true_add's number first; Val of
                        ' a number above 255 does not fit a Byte.
                        c = Val(true_add.Text)

                        .indirizzo_ter = &HFF
                        prep1 = 202
                        .funzion_ter = 6
                        .start_hi_ter = &H0
                        .start_low_ter = &H0
                        .n_reg_hi_ter = &H0
                        .n_reg_low_ter = prep1

                End Select

            End If


            '--------------------------------
            'LED_wdt_en
            If indice_pulsante = Command.CNG_DOUT0 Then
                If dispositivo.disp <> "DAT3011" And dispositivo.disp <> "DAT3012" Then
                    ' Coil for digital output 0: 0x10 by default, 0x98 for DAT3025, 0x09 for
                    ' DAT3010 and 0x18 for DAT3116.
                    If B_dig_out0.BackColor = Color.Gray Then
                        B_dig_out0.BackColor = Color.Red
                        prep1 = 255

                    ElseIf B_dig_out0.BackColor = Color.Red Then
                        B_dig_out0.BackColor = Color.Gray
                        prep1 = 0

                    End If
                    'scrivere relè digit

                    .funzion_ter = 5
                    .start_hi_ter = &H0
                    If dispositivo.disp <> "DAT3116" Then
                        If dispositivo.disp <> "DAT3010" Then
                            If dispositivo.disp = "DAT3025" Then
                                .start_low_ter = &H98
                            Else


                                .start_low_ter = &H10
                            End If

                        Else
                            .start_low_ter = &H9
                        End If
                        .n_reg_hi_ter = prep1
                        .n_reg_low_ter = &H0
                    Else
                        .start_low_ter = &H18
                        .n_reg_hi_ter = prep1
                        .n_reg_low_ter = &H0
                    End If


                Else
                    ' On DAT3011 and DAT3012 the outputs are bits in the high byte of register
                    ' 0x0009, built from d_o: output 0 is value 1, output 1 is value 2, output 2
                    ' is value 4. For example d_o 0x02 becomes 0x03 when output 0 is switched on.
                    If B_dig_out0.BackColor = Color.Gray Then
                        B_dig_out0.BackColor = Color.Red
                        prep1 = 1
                        .n_reg_hi_ter = d_o + &H1
                    ElseIf B_dig_out0.BackColor = Color.Red Then
                        B_dig_out0.BackColor = Color.Gray
                        prep1 = 0
                        ' Subtracting 1 assumes d_o has that bit set; d_o is not updated here, so
                        ' the next press again starts from its current value.
                        .n_reg_hi_ter = d_o - &H1
                    End If

                    .funzion_ter = 6
                    .start_hi_ter = &H0
                    .start_low_ter = &H9

                    .n_reg_low_ter = &H0

                End If

            End If

            If indice_pulsante = Command.CNG_DOUT1 Then
                'SCRIVERE digit 1

                If dispositivo.disp <> "DAT3011" And dispositivo.disp <> "DAT3012" Then
                    ' Output 1 coil: 0x11, 0x08 for DAT3010 and 0x19 for DAT3116. DAT3011 and
                    ' DAT3012 use value 2 in register 0x0009 instead.
                    If B_dig_out1.BackColor = Color.Gray Then
                        B_dig_out1.BackColor = Color.Red
                        prep1 = 255

                    ElseIf B_dig_out1.BackColor = Color.Red Then
                        B_dig_out1.BackColor = Color.Gray
                        prep1 = 0

                    End If

                    .funzion_ter = 5
                    .start_hi_ter = &H0
                    If dispositivo.disp <> "DAT3116" Then
                        If dispositivo.disp <> "DAT3010" Then
                            .start_low_ter = &H11
                        Else
                            .start_low_ter = &H8

                        End If
                    Else
                        .start_low_ter = &H19
                    End If


                    .n_reg_hi_ter = prep1
                    .n_reg_low_ter = &H0
                Else
                    If B_dig_out1.BackColor = Color.Gray Then
                        B_dig_out1.BackColor = Color.Red
                        prep1 = 2
                        .n_reg_hi_ter = d_o + &H2
                    ElseIf B_dig_out1.BackColor = Color.Red Then
                        B_dig_out1.BackColor = Color.Gray
                        prep1 = 0
                        .n_reg_hi_ter = d_o - &H2
                    End If

                    .funzion_ter = 6
                    .start_hi_ter = &H0
                    .start_low_ter = &H9

                    .n_reg_low_ter = &H0
                End If

            End If

            If indice_pulsante = Command.CNG_DOUT2 Then
                'SCRIVERE digit 2

                If dispositivo.disp <> "DAT3011" And dispositivo.disp <> "DAT3012" Then
                    ' Output 2 coil: 0x12, or 0x1A for DAT3116. DAT3011 and DAT3012 use value 4 in
                    ' register 0x0009.
                    If B_dig_out2.BackColor = Color.Gray Then
                        B_dig_out2.BackColor = Color.Red
                        prep1 = 255

                    ElseIf B_dig_out2.BackColor = Color.Red Then
                        B_dig_out2.BackColor = Color.Gray
                        prep1 = 0

                    End If

                    .funzion_ter = 5
                    .start_hi_ter = &H0
                    If dispositivo.disp <> "DAT3116" Then
                        .start_low_ter = &H12
                    Else
                        .start_low_ter = &H1A
                    End If


                    .n_reg_hi_ter = prep1
                    .n_reg_low_ter = &H0
                Else
                    If B_dig_out2.BackColor = Color.Gray Then
                        B_dig_out2.BackColor = Color.Red
                        prep1 = 4
                        .n_reg_hi_ter = d_o + &H4
                    ElseIf B_dig_out2.BackColor = Color.Red Then
                        B_dig_out2.BackColor = Color.Gray
                        prep1 = 0
                        .n_reg_hi_ter = d_o - &H4
                    End If

                    .funzion_ter = 6
                    .start_hi_ter = &H0
                    .start_low_ter = &H9

                    .n_reg_low_ter = &H0
                End If

            End If


            If indice_pulsante = Command.CNG_DOUT3 Then
                'SCRIVERE digit 3

                If B_dig_out3.BackColor = Color.Gray Then
                    ' Outputs 3 to 7 have no DAT3011 or DAT3012 branch, so every model gets a coil
                    ' write. The coils run from 0x13 to 0x17, or from 0x1B to 0x1F on DAT3116.
                    B_dig_out3.BackColor = Color.Red
                    prep1 = 255

                ElseIf B_dig_out3.BackColor = Color.Red Then
                    B_dig_out3.BackColor = Color.Gray
                    prep1 = 0

                End If

                .funzion_ter = 5
                .start_hi_ter = &H0
                If dispositivo.disp <> "DAT3116" Then
                    .start_low_ter = &H13
                Else
                    .start_low_ter = &H1B
                End If

                .n_reg_hi_ter = prep1
                .n_reg_low_ter = &H0

            End If

            If indice_pulsante = Command.CNG_DOUT4 Then
                'SCRIVERE digit 4

                If B_dig_out4.BackColor = Color.Gray Then
                    B_dig_out4.BackColor = Color.Red
                    prep1 = 255

                ElseIf B_dig_out4.BackColor = Color.Red Then
                    B_dig_out4.BackColor = Color.Gray
                    prep1 = 0

                End If

                .funzion_ter = 5
                .start_hi_ter = &H0
                If dispositivo.disp <> "DAT3116" Then
                    .start_low_ter = &H14
                Else
                    .start_low_ter = &H1C
                End If

                .n_reg_hi_ter = prep1
                .n_reg_low_ter = &H0

            End If

            If indice_pulsante = Command.CNG_DOUT5 Then
                'SCRIVERE digit 5

                If B_dig_out5.BackColor = Color.Gray Then
                    B_dig_out5.BackColor = Color.Red
                    prep1 = 255

                ElseIf B_dig_out5.BackColor = Color.Red Then
                    B_dig_out5.BackColor = Color.Gray
                    prep1 = 0

                End If

                .funzion_ter = 5
                .start_hi_ter = &H0
                If dispositivo.disp <> "DAT3116" Then
                    .start_low_ter = &H15
                Else
                    .start_low_ter = &H1D
                End If

                .n_reg_hi_ter = prep1
                .n_reg_low_ter = &H0

            End If

            If indice_pulsante = Command.CNG_DOUT6 Then
                'SCRIVERE digit 6

                If B_dig_out6.BackColor = Color.Gray Then
                    B_dig_out6.BackColor = Color.Red
                    prep1 = 255

                ElseIf B_dig_out6.BackColor = Color.Red Then
                    B_dig_out6.BackColor = Color.Gray
                    prep1 = 0

                End If

                .funzion_ter = 5
                .start_hi_ter = &H0
                If dispositivo.disp <> "DAT3116" Then
                    .start_low_ter = &H16
                Else
                    ' 0x1A + 4 is 0x1E, so the DAT3116 coils for outputs 3 to 7 stay consecutive
                    ' from 0x1B.
                    .start_low_ter = &H1A + &H4
                End If

                .n_reg_hi_ter = prep1
                .n_reg_low_ter = &H0

            End If

            If indice_pulsante = Command.CNG_DOUT7 Then
                'SCRIVERE digit 7
                If B_dig_out7.BackColor = Color.Gray Then
                    B_dig_out7.BackColor = Color.Red
                    prep1 = 255

                ElseIf B_dig_out7.BackColor = Color.Red Then
                    B_dig_out7.BackColor = Color.Gray
                    prep1 = 0

                End If

                .funzion_ter = 5
                .start_hi_ter = &H0
                If dispositivo.disp <> "DAT3116" Then
                    .start_low_ter = &H17
                Else
                    .start_low_ter = &H1F
                End If

                .n_reg_hi_ter = prep1
                .n_reg_low_ter = &H0

            End If

            'scrivo valore PDK
            If indice_pulsante = Command.WRT_PUP Or indice_pulsante = Command.WRT_SAFE Then 'btn update alarm

                If dispositivo.disp <> "DAT3116" Then


                    ' hextodec is called on both texts, and its result is read from
                    ' valore_decimale after each call. prep1 must be copied before the second
                    ' call, which overwrites valore_decimale.
                    hextodec(pup_value.Text.ToString, 2)
                    prep1 = valore_decimale
                    hextodec(safe_value.Text.ToString, 2)
                    prep2 = valore_decimale
                    If dispositivo.disp <> "DAT3010" Then

                        ' Most models take both values in register 0x000B, pup in the high byte
                        ' and safe in the low byte, whichever of the two buttons was pressed.
                        .funzion_ter = 6

                        .start_hi_ter = &H0
                        .start_low_ter = &HB
                        .n_reg_hi_ter = prep1
                        .n_reg_low_ter = prep2

                    Else
                        ' DAT3010 writes two coils with function 15 from a one-byte bit pattern,
                        ' starting at 0x0002 for pup or 0x0000 for safe.
                        .funzion_ter = 15
                        .start_hi_ter = &H0
                        If indice_pulsante = Command.WRT_PUP Then

                            .start_low_ter = &H2 'pup
                        End If
                        If indice_pulsante = Command.WRT_SAFE Then
                            .start_low_ter = &H0 'SAFE
                        End If

                        .n_reg_hi_ter = &H0
                        .n_reg_low_ter = &H2
                        .byte_count_ter = &H1
                        If indice_pulsante = Command.WRT_PUP Then


                            ' Bits 0 and 1 swap between the entered value and the coil byte: 1 is
                            ' sent as 2 and 2 as 1, while 3 and above pass through unchanged. A
                            ' value of 0 matches no branch, so bite_val(0) keeps what comando
                            ' held.
                            If prep1 = &H1 Then
                                .bite_val(0) = &H2

                            ElseIf prep1 = &H2 Then
                                .bite_val(0) = &H1

                            ElseIf prep1 > &H2 Then
                                .bite_val(0) = prep1
                            End If
                        End If
                        If indice_pulsante = Command.WRT_SAFE Then
                            ' Same bit swap for the safe value: 2 is sent for 1, 1 for 2, and
                            ' larger values unchanged.
                            If prep2 = &H1 Then
                                .bite_val(0) = &H2

                            ElseIf prep2 = &H2 Then
                                .bite_val(0) = &H1

                            ElseIf prep2 > &H2 Then
                                .bite_val(0) = prep2
                            End If

                        End If

                    End If
                Else

                    ' DAT3116 has two values per setting. The _B text goes in the high byte and
                    ' the other text in the low byte, at register 0x000D for pup and 0x000B for
                    ' safe.
                    If indice_pulsante = Command.WRT_PUP Then
                        'pup
                        hextodec(pup_value.Text.ToString, 2)
                        prep2 = valore_decimale
                        hextodec(pup_value_B.Text.ToString, 2)
                        prep1 = valore_decimale
                        .funzion_ter = 6

                        .start_hi_ter = &H0
                        .start_low_ter = &HD
                        .n_reg_hi_ter = prep1
                        .n_reg_low_ter = prep2

                    End If

                    If indice_pulsante = Command.WRT_SAFE Then
                        'safe
                        hextodec(safe_value.Text.ToString, 2)
                        prep2 = valore_decimale
                        hextodec(safe_value_B.Text.ToString, 2)
                        prep1 = valore_decimale
                        .funzion_ter = 6

                        .start_hi_ter = &H0
                        .start_low_ter = &HB
                        .n_reg_hi_ter = prep1
                        .n_reg_low_ter = prep2

                    End If
                End If
            End If

            'update safe value
            '-----------------------------------
            'lettura stato dig_out e digin
            If indice_pulsante = Command.CL_ENC_RE Then 'btn_dout
                ' prep1 is 0 in every branch, so each model gets zeros or off coils, except where
                ' a shared field fills the other byte of the register.
                prep1 = 0
                Select Case dispositivo.disp
                    Case "DAT3010"
                        .funzion_ter = 5
                        .start_hi_ter = &H0
                        .start_low_ter = &HE
                        .n_reg_hi_ter = prep1
                        .n_reg_low_ter = &H0
                    Case "DAT3011", "DAT3012"
                        .funzion_ter = 6
                        .start_hi_ter = &H0
                        .n_reg_hi_ter = &H0
                        .start_low_ter = &H8

                        ' On DAT3011 and DAT3012 register 0x0008 carries l_f plus bits 8 to 10 of
                        ' d_i in its high byte. The And with 0x700 and division by 0x100 move
                        ' those bits down, so d_i = 0x0512 adds 5. This overwrites the 0 stored in
                        ' n_reg_hi_ter a few lines up.
                        comando.n_reg_hi_ter = l_f + Int((d_i And &H700) / &H100)
                        .n_reg_low_ter = prep1
                    Case "DAT10188", "DAT10130"
                        .funzion_ter = 6
                        .start_hi_ter = &H0
                        .n_reg_hi_ter = &H0
                        .start_low_ter = &HD
                        ' DAT10188 and DAT10130 use register 0x000D with l_f in the low byte and 0
                        ' high. The counterpart under CL_ENC_FA puts l_r in the high byte instead.
                        .n_reg_low_ter = l_f
                        .n_reg_hi_ter = prep1
                    Case "DAT3130", "DAT3140"
                        ' Function 15 clears four coils from 0x0008 with a single zero byte. The
                        ' counterpart below clears four coils from 0x0004.
                        .funzion_ter = 15
                        .start_hi_ter = &H0
                        .start_low_ter = &H8
                        .n_reg_hi_ter = &H0
                        .n_reg_low_ter = &H4
                        .byte_count_ter = &H1
                        .bite_val(0) = prep1
                    Case "DAT3025"
                        ' DAT3025 switches coil 0x0020 off here and coil 0x0024 in the
                        ' counterpart.
                        .funzion_ter = 5
                        .start_hi_ter = &H0
                        .start_low_ter = &H20
                        .n_reg_hi_ter = prep1
                        .n_reg_low_ter = &H0
                    Case Else
                        ' Other models write 0 to register 0x000B here and to 0x000C in the
                        ' counterpart.
                        .funzion_ter = 6
                        .start_hi_ter = &H0
                        .n_reg_hi_ter = &H0
                        .start_low_ter = &HB
                        .n_reg_low_ter = prep1

                End Select


            End If

            If indice_pulsante = Command.CL_ENC_FA Then 'btn_din
                prep1 = 0
                Select Case dispositivo.disp
                    Case "DAT3010"
                        .funzion_ter = 5
                        .start_hi_ter = &H0
                        .start_low_ter = &HF
                        .n_reg_hi_ter = prep1
                        .n_reg_low_ter = &H0
                    Case "DAT3011", "DAT3012"
                        .funzion_ter = 6
                        .start_hi_ter = &H0
                        .n_reg_hi_ter = &H0
                        .start_low_ter = &H8

                        ' Here only the d_i bits fill the high byte, since prep1 is 0, and l_r
                        ' goes in the low byte.
                        comando.n_reg_hi_ter = prep1 + Int((d_i And &H700) / &H100)
                        .n_reg_low_ter = l_r
                    Case "DAT10188", "DAT10130"
                        .funzion_ter = 6
                        .start_hi_ter = &H0
                        .n_reg_hi_ter = &H0
                        .start_low_ter = &HD
                        .n_reg_low_ter = prep1
                        .n_reg_hi_ter = l_r
                    Case "DAT3130", "DAT3140"
                        .funzion_ter = 15
                        .start_hi_ter = &H0
                        .start_low_ter = &H4
                        .n_reg_hi_ter = &H0
                        .n_reg_low_ter = &H4
                        .byte_count_ter = &H1
                        .bite_val(0) = prep1
                    Case "DAT3025"
                        .funzion_ter = 5
                        .start_hi_ter = &H0
                        .start_low_ter = &H24
                        .n_reg_hi_ter = prep1
                        .n_reg_low_ter = &H0
                    Case Else
                        .funzion_ter = 6
                        .start_hi_ter = &H0
                        .n_reg_hi_ter = &H0
                        .start_low_ter = &HC
                        .n_reg_low_ter = prep1

                End Select
            End If
            '-----------------------------------

            If indice_pulsante = Command.WRT_TIM_ADDR Then
                ' Same write to address 0xFF as the Case Else under WRT_SYNC, but with value 0
                ' instead of 202, and c saves true_add first.
                c = Val(true_add.Text)
                .indirizzo_ter = &HFF
                prep1 = 0
                .funzion_ter = 6
                .start_hi_ter = &H0
                .start_low_ter = &H0
                .n_reg_hi_ter = &H0
                .n_reg_low_ter = prep1
            End If

            '--------------------------------
            'stato abilitazione enc 0...7

            If indice_pulsante = Command.ENC_0 Then
                ' The checkbox, not a button colour, gives the state: checked sends 255 (on) to
                ' coil 0x0008. ENC_1 to ENC_7 follow with coils 0x0009 to 0x000F.
                If Enc0.Checked = True Then

                    prep1 = 255

                Else

                    prep1 = 0
                End If


                .funzion_ter = 5
                .start_hi_ter = &H0
                .start_low_ter = &H8
                .n_reg_hi_ter = prep1


                .n_reg_low_ter = &H0


            End If

            If indice_pulsante = Command.ENC_1 Then
                If Enc1.Checked = True Then

                    prep1 = 255

                Else

                    prep1 = 0
                End If


                .funzion_ter = 5
                .start_hi_ter = &H0
                .start_low_ter = &H9


                .n_reg_hi_ter = prep1


                .n_reg_low_ter = &H0


            End If

            If indice_pulsante = Command.ENC_2 Then
                If Enc2.Checked = True Then

                    prep1 = 255

                Else

                    prep1 = 0
                End If


                .funzion_ter = 5
                .start_hi_ter = &H0
                .start_low_ter = &HA


                .n_reg_hi_ter = prep1


                .n_reg_low_ter = &H0


            End If

            If indice_pulsante = Command.ENC_3 Then
                If Enc3.Checked = True Then

                    prep1 = 255

                Else

                    prep1 = 0
                End If


                .funzion_ter = 5
                .start_hi_ter = &H0
                .start_low_ter = &HB


                .n_reg_hi_ter = prep1


                .n_reg_low_ter = &H0


            End If

            If indice_pulsante = Command.ENC_4 Then
                If Enc4.Checked = True Then

                    prep1 = 255

                Else

                    prep1 = 0
                End If


                .funzion_ter = 5
                .start_hi_ter = &H0
                .start_low_ter = &HC


                .n_reg_hi_ter = prep1


                .n_reg_low_ter = &H0


            End If

            If indice_pulsante = Command.ENC_5 Then
                If Enc5.Checked = True Then

                    prep1 = 255

                Else

                    prep1 = 0
                End If


                .funzion_ter = 5
                .start_hi_ter = &H0
                .start_low_ter = &HD


                .n_reg_hi_ter = prep1


                .n_reg_low_ter = &H0


            End If

            If indice_pulsante = Command.ENC_6 Then
                If Enc6.Checked = True Then

                    prep1 = 255

                Else

                    prep1 = 0
                End If


                .funzion_ter = 5
                .start_hi_ter = &H0
                .start_low_ter = &HE


                .n_reg_hi_ter = prep1


                .n_reg_low_ter = &H0


            End If

            If indice_pulsante = Command.ENC_7 Then
                If Enc7.Checked = True Then

                    prep1 = 255

                Else

                    prep1 = 0
                End If


                .funzion_ter = 5
                .start_hi_ter = &H0
                .start_low_ter = &HF


                .n_reg_hi_ter = prep1


                .n_reg_low_ter = &H0


            End If


            If indice_pulsante = Command.RES_COUNTERS Then 'update digit
                If dispositivo.disp <> "DAT3011" And dispositivo.disp <> "DAT3012" Then

                    prep1 = 0
                    ' Function 16 zeroes eight registers from 0x000E with sixteen zero bytes.
                    .funzion_ter = 16
                    .start_hi_ter = &H0
                    .start_low_ter = &HE
                    .n_reg_hi_ter = &H0
                    .n_reg_low_ter = &H8
                    .byte_count_ter = &H10


                    For i_ter = 0 To 15

                        .bite_val(i_ter) = prep1
                    Next
                Else
                    ' DAT3011 and DAT3012 instead write a fixed value to register 0x04B3. 1792 is
                    ' 0x0700, giving high byte 7 and low byte 0; 1792 * 2 + 256 is 3840, 0x0F00,
                    ' giving high byte 15.
                    If dispositivo.disp = "DAT3011" Then
                        prep1 = 1792
                    End If
                    If dispositivo.disp = "DAT3012" Then
                        prep1 = 1792 * 2 + 256
                    End If
                    .funzion_ter = 6
                    .start_hi_ter = &H4
                    .start_low_ter = &HB3
                    ' Dividing by 0x100 and taking the remainder split the value into bytes, so
                    ' the low byte is 0 in both cases.
                    .n_reg_hi_ter = Int(prep1 / &H100)
                    .n_reg_low_ter = prep1 - .n_reg_hi_ter * &H100

                End If

            End If
            '------------------------
            'ril allarme ambientale 0

            If indice_pulsante = Command.WRT_RES_COUNT_0 Then
                ' Checked sends 255 to coil 0x0003. WRT_RES_COUNT_1 to WRT_RES_COUNT_4 use coils
                ' 0x0004 to 0x0007 the same way.
                If A_res_c0.Checked = True Then

                    prep1 = 255

                Else

                    prep1 = 0
                End If


                .funzion_ter = 5
                .start_hi_ter = &H0
                .start_low_ter = &H3


                .n_reg_hi_ter = prep1


                .n_reg_low_ter = &H0


            End If


            'ril allarme ambientale 1

            If indice_pulsante = Command.WRT_RES_COUNT_1 Then
                If A_res_c1.Checked = True Then

                    prep1 = 255

                Else

                    prep1 = 0
                End If


                .funzion_ter = 5
                .start_hi_ter = &H0
                .start_low_ter = &H4


                .n_reg_hi_ter = prep1


                .n_reg_low_ter = &H0


            End If

            'ril allarme ambientale 2

            If indice_pulsante = Command.WRT_RES_COUNT_2 Then
                If A_res_c2.Checked = True Then

                    prep1 = 255

                Else

                    prep1 = 0
                End If


                .funzion_ter = 5
                .start_hi_ter = &H0
                .start_low_ter = &H5


                .n_reg_hi_ter = prep1


                .n_reg_low_ter = &H0


            End If

            'ril allarme ambientale 3

            If indice_pulsante = Command.WRT_RES_COUNT_3 Then
                If A_res_c3.Checked = True Then

                    prep1 = 255

                Else

                    prep1 = 0
                End If


                .funzion_ter = 5
                .start_hi_ter = &H0
                .start_low_ter = &H6


                .n_reg_hi_ter = prep1


                .n_reg_low_ter = &H0


            End If

            'ril allarme ambientale 4

            If indice_pulsante = Command.WRT_RES_COUNT_4 Then
                If A_res_c4.Checked = True Then

                    prep1 = 255

                Else

                    prep1 = 0
                End If


                .funzion_ter = 5
                .start_hi_ter = &H0
                .start_low_ter = &H7


                .n_reg_hi_ter = prep1


                .n_reg_low_ter = &H0


            End If
            '----------------------------------------
            '--------------------------write data 1485-1486-2014-2015-2016----------------------------------------

            If indice_pulsante = Command.WRT_CH_ENA Then


                ' Models outside these four send ch_en to register 0x000B as a byte converted by
                ' hextodec. The four listed models send a scaled signed number instead.
                If dispositivo.disp <> "DAT1485" And dispositivo.disp <> "DAT2016" And dispositivo.disp <> "DAT2014" And dispositivo.disp <> "DAT2015" Then


                    prep1 = hextodec(ch_en.Text.ToString, 2)
                    .funzion_ter = 6
                    .start_hi_ter = &H0
                    .start_low_ter = &HB
                    .n_reg_hi_ter = &H0
                    .n_reg_low_ter = prep1
                Else
                    ' Scale and display format follow tipo(0): 100 for 1 and 2, 1000 for 4 and 5,
                    ' 10 for the listed codes, and 1 for 16. formato is not local, so the new
                    ' format remains after this call. Any other tipo(0) leaves scala_ch_en at 0
                    ' and sends 0.
                    Select Case tipo(0)
                        Case 1, 2
                            scala_ch_en = 100
                            formato = "0.00"
                        Case 4, 5
                            scala_ch_en = 1000
                            formato = "0.000"
                        Case 3, 7, 8, 9, 10, 11, 12, 13, 14, 17, 18, 19, 20, 21, 22, 23
                            scala_ch_en = 10
                            formato = "0.0"
                        Case 16
                            scala_ch_en = 1
                            formato = "0"
                    End Select
                    prep1 = ch_en.Text.ToString * scala_ch_en

                    ' Negative values wrap to 16 bits as under SET_OFFCJC. For example -2.5 at
                    ' scale 10 gives -25 + 65536 = 65511, which is bytes 255 and 231.
                    If prep1 >= 0 Then
                        .n_reg_hi_ter = CInt(Int(prep1 / 256))
                        .n_reg_low_ter = CInt(prep1 - .n_reg_hi_ter * 256)
                    Else
                        prep1 = prep1 + 65536
                        .n_reg_hi_ter = CInt(Int(prep1 / 256))
                        .n_reg_low_ter = CInt(prep1 - .n_reg_hi_ter * 256)
                    End If
                    .funzion_ter = 6
                    .start_hi_ter = &H0

                    ' Register 0x001E for DAT1485 and 0x0012 for the other three models.
                    If dispositivo.disp = "DAT1485" Then
                        .start_low_ter = &H1E
                    End If

                    If dispositivo.disp = "DAT2016" Then
                        .start_low_ter = &H12
                    End If

                    If dispositivo.disp = "DAT2014" Then
                        .start_low_ter = &H12

                    End If
                    If dispositivo.disp = "DAT2015" Then
                        .start_low_ter = &H12
                    End If

                End If
            End If
            '----------------

            If indice_pulsante = Command.WRT_OUT0 Then

                ' Single outputs are sent times 1000 with no handling of negatives. Registers run
                ' from 0x000E to 0x0015 by channel, and DAT3028 uses the even-then-odd order
                ' described under WRT_SYNC.
                prep1 = Misura_0.Text.ToString * 1000

                .funzion_ter = 6
                .start_hi_ter = &H0
                If dispositivo.disp <> "DAT3028" Then
                    .start_low_ter = &HE
                Else
                    .start_low_ter = &HE
                End If

                'controllo valore in ingresso
                controlla_uscita_dispositivo(prep1, 0)
                If controllo_uscita = False Then
                    Exit Sub
                End If


                ' Example: 4.5 gives 4500, which is high byte 17 and low byte 148.
                .n_reg_hi_ter = Int(prep1 / 256)
                .n_reg_low_ter = prep1 - .n_reg_hi_ter * 256

            End If


            If indice_pulsante = Command.WRT_OUT1 Then
                prep1 = Misura_1.Text.ToString * 1000

                .funzion_ter = 6
                .start_hi_ter = &H0
                If dispositivo.disp <> "DAT3028" Then
                    .start_low_ter = &HF
                Else
                    ' On DAT3028 output 1 is register 0x0012, the first of the odd-channel block.
                    .start_low_ter = &H12
                End If


                'controllo valore in ingresso
                controlla_uscita_dispositivo(prep1, 1)
                If controllo_uscita = False Then
                    Exit Sub
                End If

                comando.n_reg_hi_ter = Int(prep1 / 256)
                comando.n_reg_low_ter = prep1 - .n_reg_hi_ter * 256


            End If

            If indice_pulsante = Command.WRT_OUT2 Then
                prep1 = Misura_2.Text.ToString * 1000

                .funzion_ter = 6
                .start_hi_ter = &H0
                If dispositivo.disp <> "DAT3028" Then
                    .start_low_ter = &H10
                Else
                    .start_low_ter = &HF
                End If

                'controllo valore in ingresso
                controlla_uscita_dispositivo(prep1, 2)
                If controllo_uscita = False Then
                    Exit Sub
                End If
                .n_reg_hi_ter = Int(prep1 / 256)
                .n_reg_low_ter = prep1 - .n_reg_hi_ter * 256
            End If

            If indice_pulsante = Command.WRT_OUT3 Then
                prep1 = Misura_3.Text.ToString * 1000

                .funzion_ter = 6
                .start_hi_ter = &H0
                If dispositivo.disp <> "DAT3028" Then
                    .start_low_ter = &H11
                Else
                    .start_low_ter = &H13
                End If

                'controllo valore in ingresso
                controlla_uscita_dispositivo(prep1, 3)
                If controllo_uscita = False Then
                    Exit Sub
                End If

                .n_reg_hi_ter = Int(prep1 / 256)
                .n_reg_low_ter = prep1 - .n_reg_hi_ter * 256
            End If


            If indice_pulsante = Command.WRT_OUT4 Then

                If dispositivo.disp <> "DAT3011" And dispositivo.disp <> "DAT3012" Then
                    If dispositivo.disp <> "DAT3010" Then
                        prep1 = Misura_4.Text.ToString * 1000

                        .funzion_ter = 6
                        .start_hi_ter = &H0
                        If dispositivo.disp <> "DAT3028" Then
                            .start_low_ter = &H12
                        Else
                            .start_low_ter = &H10
                        End If

                        'controllo valore in ingresso
                        controlla_uscita_dispositivo(prep1, 4)
                        If controllo_uscita = False Then
                            Exit Sub
                        End If

                        .n_reg_hi_ter = Int(prep1 / 256)
                        .n_reg_low_ter = prep1 - .n_reg_hi_ter * 256
                    Else
                        ' DAT3010 uses this button for a coil instead: cb_ts_3010 index 0 switches
                        ' coil 0x0004 on and index 1 switches it off. Any other index leaves prep1
                        ' at 0, which is off.
                        If cb_ts_3010.SelectedIndex = 0 Then
                            prep1 = 255
                        ElseIf cb_ts_3010.SelectedIndex = 1 Then
                            prep1 = 0
                        End If

                        .funzion_ter = 5
                        .start_hi_ter = &H0
                        .start_low_ter = &H4
                        .n_reg_hi_ter = prep1
                        .n_reg_low_ter = &H0
                    End If
                Else

                    ' DAT3011 and DAT3012 place this output at register 0x0020 and the next one at
                    ' 0x0021, outside the 0x000E block used by the others.
                    prep1 = Misura_4.Text.ToString * 1000
                    .funzion_ter = 6
                    .start_hi_ter = &H0
                    .start_low_ter = &H20

                    'controllo valore in ingresso
                    controlla_uscita_dispositivo(prep1, 4)
                    If controllo_uscita = False Then
                        Exit Sub
                    End If

                    .n_reg_hi_ter = Int(prep1 / 256)
                    .n_reg_low_ter = prep1 - .n_reg_hi_ter * 256

                End If
            End If

            If indice_pulsante = Command.WRT_OUT5 Then

                If dispositivo.disp <> "DAT3011" And dispositivo.disp <> "DAT3012" Then


                    prep1 = Misura_5.Text.ToString * 1000
                    .funzion_ter = 6
                    .start_hi_ter = &H0
                    If dispositivo.disp <> "DAT3028" Then
                        .start_low_ter = &H13

                    Else
                        ' On DAT3028 output 5 is register 0x0014, in the odd-channel block.
                        .start_low_ter = &H14
                    End If


                    'controllo valore in ingresso
                    controlla_uscita_dispositivo(prep1, 5)
                    If controllo_uscita = False Then
                        Exit Sub
                    End If

                    .n_reg_hi_ter = Int(prep1 / 256)
                    .n_reg_low_ter = prep1 - .n_reg_hi_ter * 256
                Else
                    prep1 = Misura_5.Text.ToString * 1000
                    .funzion_ter = 6
                    .start_hi_ter = &H0
                    .start_low_ter = &H21

                    'controllo valore in ingresso
                    controlla_uscita_dispositivo(prep1, 5)
                    If controllo_uscita = False Then
                        Exit Sub
                    End If

                    .n_reg_hi_ter = Int(prep1 / 256)
                    .n_reg_low_ter = prep1 - .n_reg_hi_ter * 256

                End If
            End If


            If indice_pulsante = Command.WRT_OUT6 Then
                prep1 = Misura_6.Text.ToString * 1000
                .funzion_ter = 6
                .start_hi_ter = &H0
                If dispositivo.disp <> "DAT3028" Then
                    .start_low_ter = &H14
                Else
                    ' On DAT3028 output 6 is register 0x0011, the last of the even-channel block.
                    .start_low_ter = &H11
                End If

                'controllo valore in ingresso
                controlla_uscita_dispositivo(prep1, 6)
                If controllo_uscita = False Then
                    Exit Sub
                End If

                .n_reg_hi_ter = Int(prep1 / 256)
                .n_reg_low_ter = prep1 - .n_reg_hi_ter * 256
            End If

            If indice_pulsante = Command.WRT_OUT7 Then
                prep1 = Misura_7.Text.ToString * 1000
                .funzion_ter = 6
                .start_hi_ter = &H0
                If dispositivo.disp <> "DAT3028" Then
                    .start_low_ter = &H15

                Else
                    .start_low_ter = &H15
                End If


                'controllo valore in ingresso
                controlla_uscita_dispositivo(prep1, 7)
                If controllo_uscita = False Then
                    Exit Sub
                End If

                .n_reg_hi_ter = Int(prep1 / 256)
                .n_reg_low_ter = prep1 - .n_reg_hi_ter * 256
            End If


            '-------------------write out allarme------------------
            If indice_pulsante = Command.WRT_ALARM Then
                'out_alarm
                If out_alarm.Checked = True Then
                    ' When unchecked, prep1 keeps the 0 it was given at the start, which switches
                    ' coil 0x0023 off.
                    prep1 = &HFF
                End If

                .funzion_ter = 5
                .start_hi_ter = &H0
                .start_low_ter = &H23
                .n_reg_hi_ter = prep1
                .n_reg_low_ter = &H0

            End If

            'rewrite offset ingressi 1485-2016
            'update
            If indice_pulsante = Command.WRT_3024iso_PUP_0 Or indice_pulsante = Command.WRT_3024iso_PUP_1 Or indice_pulsante = Command.WRT_3024iso_PUP_2 Or indice_pulsante = Command.WRT_3024iso_PUP_3 Then
                ' Register and scale depend on the model. DAT3010 scales by its input type,
                ' DAT3025 takes the integer as typed, and the other models multiply by 1000 and
                ' pick a register block by each channel's input type.
                Select Case dispositivo.disp
                    Case "DAT3010"
                        If indice_pulsante = Command.WRT_3024iso_PUP_0 Then 'btn 1
                            Select Case Cmb_inputtype0.SelectedIndex
                                ' For DAT3010, Cmb_inputtype0 sets the scale for all four values:
                                ' indexes 0, 5 and 6 use 1000, indexes 1 and 2 use 100, and the
                                ' rest use 10. The values go to registers 0x0014 to 0x0017.
                                Case 0, 5, 6
                                    prep1 = Sync_0.Text.ToString * 1000
                                Case 1, 2
                                    prep1 = Sync_0.Text.ToString * 100
                                Case Else
                                    prep1 = Sync_0.Text.ToString * 10
                            End Select
                            .start_low_ter = &H14

                        End If
                        If indice_pulsante = Command.WRT_3024iso_PUP_1 Then 'btn_02
                            Select Case Cmb_inputtype0.SelectedIndex
                                Case 0, 5, 6
                                    prep1 = Sync_1.Text.ToString * 1000
                                Case 1, 2
                                    prep1 = Sync_1.Text.ToString * 100
                                Case Else
                                    prep1 = Sync_1.Text.ToString * 10
                            End Select
                            .start_low_ter = &H15


                        End If
                        If indice_pulsante = Command.WRT_3024iso_PUP_2 Then 'btn_03
                            Select Case Cmb_inputtype0.SelectedIndex
                                Case 0, 5, 6
                                    prep1 = Sync_2.Text.ToString * 1000
                                Case 1, 2
                                    prep1 = Sync_2.Text.ToString * 100
                                Case Else
                                    prep1 = Sync_2.Text.ToString * 10
                            End Select
                            .start_low_ter = &H16

                        End If
                        If indice_pulsante = Command.WRT_3024iso_PUP_3 Then 'btn_04
                            Select Case Cmb_inputtype0.SelectedIndex
                                Case 0, 5, 6
                                    prep1 = Sync_3.Text.ToString * 1000
                                Case 1, 2
                                    prep1 = Sync_3.Text.ToString * 100
                                Case Else
                                    prep1 = Sync_3.Text.ToString * 10
                            End Select
                            .start_low_ter = &H17

                        End If
                    Case "DAT3025"
                        If indice_pulsante = Command.WRT_3024iso_PUP_0 Then 'btn 1
                            ' DAT3025 sends the number as typed, and a negative number is wrapped
                            ' to 16 bits here, so -1 becomes 65535. The registers come in swapped
                            ' pairs: button 0 goes to 0x0015, 1 to 0x0014, 2 to 0x0017 and 3 to
                            ' 0x0016.
                            prep1 = Sync_0.Text.ToString
                            If prep1 < 0 Then
                                prep1 = 65536 + prep1
                            End If

                            .start_low_ter = &H15

                        End If
                        If indice_pulsante = Command.WRT_3024iso_PUP_1 Then 'btn_02
                            prep1 = Sync_1.Text.ToString
                            If prep1 < 0 Then
                                prep1 = 65536 + prep1
                            End If

                            .start_low_ter = &H14


                        End If
                        If indice_pulsante = Command.WRT_3024iso_PUP_2 Then 'btn_03
                            prep1 = Sync_2.Text.ToString
                            If prep1 < 0 Then
                                prep1 = 65536 + prep1
                            End If

                            .start_low_ter = &H17

                        End If
                        If indice_pulsante = Command.WRT_3024iso_PUP_3 Then 'btn_04
                            prep1 = Sync_3.Text.ToString
                            If prep1 < 0 Then
                                prep1 = 65536 + prep1
                            End If

                            .start_low_ter = &H16

                        End If
                    Case Else
                        If indice_pulsante = Command.WRT_3024iso_PUP_0 Then 'btn 1
                            prep1 = Sync_0.Text.ToString * 1000
                            ' Channel n uses register 0x0016 + n when its input type index is 0
                            ' and 0x001E + n otherwise. For example channel 2 with a non-zero
                            ' index goes to 0x0020.
                            If Cmb_inputtype0.SelectedIndex = 0 Then
                                .start_low_ter = &H16
                            Else
                                .start_low_ter = &H1E

                            End If

                            ' The value is checked only after the register is chosen; a failure
                            ' still leaves before anything is sent.
                            controlla_uscita_dispositivo(prep1, 0)
                            If controllo_uscita = False Then
                                Exit Sub
                            End If
                        End If
                        If indice_pulsante = Command.WRT_3024iso_PUP_1 Then 'btn_02
                            prep1 = Sync_1.Text.ToString * 1000

                            If Cmb_inputtype1.SelectedIndex = 0 Then
                                .start_low_ter = &H17
                            Else
                                .start_low_ter = &H1F

                            End If

                            controlla_uscita_dispositivo(prep1, 1)
                            If controllo_uscita = False Then
                                Exit Sub
                            End If
                        End If
                        If indice_pulsante = Command.WRT_3024iso_PUP_2 Then 'btn_03
                            prep1 = Sync_2.Text.ToString * 1000
                            If Cmb_inputtype2.SelectedIndex = 0 Then
                                .start_low_ter = &H18
                            Else
                                .start_low_ter = &H20

                            End If

                            controlla_uscita_dispositivo(prep1, 2)
                            If controllo_uscita = False Then
                                Exit Sub
                            End If
                        End If
                        If indice_pulsante = Command.WRT_3024iso_PUP_3 Then 'btn_04
                            prep1 = Sync_3.Text.ToString * 1000
                            If Cmb_inputtype3.SelectedIndex = 0 Then
                                .start_low_ter = &H19
                            Else
                                .start_low_ter = &H21

                            End If
                            controlla_uscita_dispositivo(prep1, 3)
                            If controllo_uscita = False Then
                                Exit Sub
                            End If
                        End If

                End Select

                .funzion_ter = 6
                .start_hi_ter = &H0
                ' Only DAT3010 wraps negatives in this step, since its scaled value can be below
                ' 0. DAT3025 wrapped its value above.
                If dispositivo.disp <> "DAT3010" Then
                    .n_reg_hi_ter = Int(prep1 / 256)
                    .n_reg_low_ter = prep1 - .n_reg_hi_ter * 256
                Else
                    If prep1 >= 0 Then
                        .n_reg_hi_ter = CInt(Int(prep1 / 256))
                        .n_reg_low_ter = CInt(prep1 - .n_reg_hi_ter * 256)
                    Else
                        prep1 = prep1 + 65536
                        .n_reg_hi_ter = CInt(Int(prep1 / 256))
                        .n_reg_low_ter = CInt(prep1 - .n_reg_hi_ter * 256)
                    End If
                End If
            End If

            'update valure sicurezza 3024isos e digit sicurezza 3011-3012
            If indice_pulsante = Command.WRT_3024iso_PUP_SAFE_0 Or indice_pulsante = Command.WRT_3024iso_PUP_SAFE_1 Or indice_pulsante = Command.WRT_3024iso_PUP_SAFE_2 Or indice_pulsante = Command.WRT_3024iso_PUP_SAFE_3 Then
                If indice_pulsante = Command.WRT_3024iso_PUP_SAFE_0 Then 'btn 1

                    ' Safe values use register 0x0026 + n or 0x002E + n, with the same input-type
                    ' rule as above shifted by 0x10.
                    prep1 = Safe_0_3024iso.Text.ToString * 1000
                    If Cmb_inputtype0.SelectedIndex = 0 Then
                        .start_low_ter = &H26
                    Else
                        .start_low_ter = &H2E

                    End If
                    controlla_uscita_dispositivo(prep1, 0)
                    If controllo_uscita = False Then
                        Exit Sub
                    End If
                End If
                If indice_pulsante = Command.WRT_3024iso_PUP_SAFE_1 Then 'btn_02

                    prep1 = Safe_1_3024iso.Text.ToString * 1000
                    If Cmb_inputtype1.SelectedIndex = 0 Then
                        .start_low_ter = &H27
                    Else
                        .start_low_ter = &H2F

                    End If

                    controlla_uscita_dispositivo(prep1, 1)
                    If controllo_uscita = False Then
                        Exit Sub
                    End If
                End If
                If indice_pulsante = Command.WRT_3024iso_PUP_SAFE_2 Then 'btn_03
                    prep1 = Safe_2_3024iso.Text.ToString * 1000
                    If Cmb_inputtype2.SelectedIndex = 0 Then
                        .start_low_ter = &H28
                    Else
                        .start_low_ter = &H30

                    End If
                    controlla_uscita_dispositivo(prep1, 2)
                    If controllo_uscita = False Then
                        Exit Sub
                    End If
                End If
                If indice_pulsante = Command.WRT_3024iso_PUP_SAFE_3 Then 'btn_04
                    prep1 = Safe_3_3024iso.Text.ToString * 1000
                    If Cmb_inputtype3.SelectedIndex = 0 Then
                        .start_low_ter = &H29
                    Else
                        .start_low_ter = &H31

                    End If
                    controlla_uscita_dispositivo(prep1, 3)
                    If controllo_uscita = False Then
                        Exit Sub
                    End If
                End If

                .funzion_ter = 6
                .start_hi_ter = &H0
                ' The split has no handling of negatives; a checked value is written as its high
                ' and low byte.
                .n_reg_hi_ter = Int(prep1 / 256)
                .n_reg_low_ter = prep1 - .n_reg_hi_ter * 256

            End If

            If dispositivo.disp = "DAT3011" Or dispositivo.disp = "DAT3012" Then
                If indice_pulsante = Command.WRT_3011_PUP_0 Then 'btn mx 1

                    ' DAT3011 and DAT3012 keep these four values, times 1000, at registers 0x04C4
                    ' to 0x04C7, in the same 0x04 block as their input codes.
                    prep1 = Sync_4.Text.ToString * 1000
                    .funzion_ter = 6
                    .start_hi_ter = &H4
                    .start_low_ter = &HC4

                    .n_reg_hi_ter = Int(prep1 / 256)
                    .n_reg_low_ter = prep1 - .n_reg_hi_ter * 256
                End If
                If indice_pulsante = Command.WRT_3011_PUP_1 Then 'btn mx 2

                    prep1 = Sync_5.Text.ToString * 1000
                    .funzion_ter = 6
                    .start_hi_ter = &H4
                    .start_low_ter = &HC5

                    .n_reg_hi_ter = Int(prep1 / 256)
                    .n_reg_low_ter = prep1 - .n_reg_hi_ter * 256
                End If
                If indice_pulsante = Command.WRT_3011_PUP_SAFE_0 Then 'btn main 1

                    prep1 = txt_safe_3011_0.Text.ToString * 1000
                    .funzion_ter = 6
                    .start_hi_ter = &H4
                    .start_low_ter = &HC6

                    .n_reg_hi_ter = Int(prep1 / 256)
                    .n_reg_low_ter = prep1 - .n_reg_hi_ter * 256
                End If
                If indice_pulsante = Command.WRT_3011_PUP_SAFE_1 Then 'btn main 2

                    prep1 = txt_safe_3011_1.Text.ToString * 1000
                    .funzion_ter = 6
                    .start_hi_ter = &H4
                    .start_low_ter = &HC7

                    .n_reg_hi_ter = Int(prep1 / 256)
                    .n_reg_low_ter = prep1 - .n_reg_hi_ter * 256
                End If

            End If

            If dispositivo.disp = "DAT3010" Then

                If indice_pulsante = Command.WRT_3011_PUP_0 Then 'btn mx 1
                    ' DAT3010 reuses these buttons for registers 0x000F, 0x0013 and 0x000E, with
                    ' the input-type scaling used for its other values, and wraps negatives. For
                    ' example -1.5 with input type 3 gives -15, sent as 65521, bytes 255 and 241.
                    Select Case Cmb_inputtype0.SelectedIndex
                        Case 0, 5, 6
                            prep1 = Sync_4.Text.ToString * 1000
                        Case 1, 2
                            prep1 = Sync_4.Text.ToString * 100
                        Case Else
                            prep1 = Sync_4.Text.ToString * 10
                    End Select
                    .funzion_ter = 6
                    .start_hi_ter = &H0
                    .start_low_ter = &HF
                    If prep1 >= 0 Then
                        .n_reg_hi_ter = Int(prep1 / 256)
                        .n_reg_low_ter = prep1 - .n_reg_hi_ter * 256
                    Else
                        prep1 = prep1 + 65536
                        .n_reg_hi_ter = Int(prep1 / 256)
                        .n_reg_low_ter = prep1 - .n_reg_hi_ter * 256
                    End If
                End If
                If indice_pulsante = Command.WRT_3011_PUP_1 Then 'btn mx 2
                    Select Case Cmb_inputtype0.SelectedIndex
                        Case 0, 5, 6
                            prep1 = Sync_5.Text.ToString * 1000
                        Case 1, 2
                            prep1 = Sync_5.Text.ToString * 100
                        Case Else
                            prep1 = Sync_5.Text.ToString * 10
                    End Select
                    .funzion_ter = 6
                    .start_hi_ter = &H0
                    .start_low_ter = &H13
                    If prep1 >= 0 Then
                        .n_reg_hi_ter = Int(prep1 / 256)
                        .n_reg_low_ter = prep1 - .n_reg_hi_ter * 256
                    Else
                        prep1 = prep1 + 65536
                        .n_reg_hi_ter = Int(prep1 / 256)
                        .n_reg_low_ter = prep1 - .n_reg_hi_ter * 256
                    End If
                End If
                If indice_pulsante = Command.WRT_3011_PUP_SAFE_0 Then 'btn main 1
                    Select Case Cmb_inputtype0.SelectedIndex
                        Case 0, 5, 6
                            prep1 = txt_safe_3011_0.Text.ToString * 1000
                        Case 1, 2
                            prep1 = txt_safe_3011_0.Text.ToString * 100
                        Case Else
                            prep1 = txt_safe_3011_0.Text.ToString * 10
                    End Select
                    .funzion_ter = 6
                    .start_hi_ter = &H0
                    .start_low_ter = &HE
                    If prep1 >= 0 Then
                        .n_reg_hi_ter = Int(prep1 / 256)
                        .n_reg_low_ter = prep1 - .n_reg_hi_ter * 256
                    Else
                        prep1 = prep1 + 65536
                        .n_reg_hi_ter = Int(prep1 / 256)
                        .n_reg_low_ter = prep1 - .n_reg_hi_ter * 256
                    End If

                End If
            End If


            '------------------------------------------------------------
            'controllo indirizzo
            If Not (indice_pulsante = Command.WRT_SYNC Or indice_pulsante = Command.WRT_TIM_ADDR) Then
                ' The address check runs after the request fields are filled, so it covers both
                ' the address set at the top and the collaudo substitution. Buttons 19 and 32 are
                ' exempt because block 32 and 19's Case Else send to address 0xFF, which lies outside
                ' 1 to 247. Every failure leaves the method before crea_comando, so nothing is sent.
                If .indirizzo_ter < 1 Or .indirizzo_ter > 247 Then
                    If lingua_i Then

                        MsgBox("Errore: indirizzo deve essere incluso tra 1 e 247", MsgBoxStyle.Exclamation)
                    ElseIf lingua_e Then

                        MsgBox("Error: address must be from 1 up to 247", MsgBoxStyle.Exclamation)
                    ElseIf lingua_f Then

                        MsgBox("Erreur: l'adresse doit être comprise entre 1 et 247", MsgBoxStyle.Exclamation)
                    End If
                    Exit Sub

                End If
            End If

            ' Outputs 8 to 15 follow the address check but still run before crea_comando. They use
            ' coils 0x0010 to 0x0017 whatever the model.
            If indice_pulsante = Command.CNG_DOUT8 Then
                'SCRIVERE digit 8

                If B_dig_out8.BackColor = Color.Gray Then
                    B_dig_out8.BackColor = Color.Red
                    prep1 = 255

                ElseIf B_dig_out8.BackColor = Color.Red Then
                    B_dig_out8.BackColor = Color.Gray
                    prep1 = 0

                End If

                .funzion_ter = 5
                .start_hi_ter = &H0
                .start_low_ter = &H10

                .n_reg_hi_ter = prep1


                .n_reg_low_ter = &H0


            End If

            If indice_pulsante = Command.CNG_DOUT9 Then
                'SCRIVERE digit 9

                If B_dig_out9.BackColor = Color.Gray Then
                    B_dig_out9.BackColor = Color.Red
                    prep1 = 255

                ElseIf B_dig_out9.BackColor = Color.Red Then
                    B_dig_out9.BackColor = Color.Gray
                    prep1 = 0

                End If

                .funzion_ter = 5
                .start_hi_ter = &H0
                .start_low_ter = &H11

                .n_reg_hi_ter = prep1


                .n_reg_low_ter = &H0


            End If

            If indice_pulsante = Command.CNG_DOUT10 Then
                'SCRIVERE digit 10

                If B_dig_out10.BackColor = Color.Gray Then
                    B_dig_out10.BackColor = Color.Red
                    prep1 = 255

                ElseIf B_dig_out10.BackColor = Color.Red Then
                    B_dig_out10.BackColor = Color.Gray
                    prep1 = 0

                End If

                .funzion_ter = 5
                .start_hi_ter = &H0
                .start_low_ter = &H12

                .n_reg_hi_ter = prep1


                .n_reg_low_ter = &H0


            End If

            If indice_pulsante = Command.CNG_DOUT11 Then
                'SCRIVERE digit 11

                If B_dig_out11.BackColor = Color.Gray Then
                    B_dig_out11.BackColor = Color.Red
                    prep1 = 255

                ElseIf B_dig_out11.BackColor = Color.Red Then
                    B_dig_out11.BackColor = Color.Gray
                    prep1 = 0

                End If

                .funzion_ter = 5
                .start_hi_ter = &H0
                .start_low_ter = &H13

                .n_reg_hi_ter = prep1


                .n_reg_low_ter = &H0


            End If

            If indice_pulsante = Command.CNG_DOUT12 Then
                'SCRIVERE digit 12

                If B_dig_out12.BackColor = Color.Gray Then
                    B_dig_out12.BackColor = Color.Red
                    prep1 = 255

                ElseIf B_dig_out12.BackColor = Color.Red Then
                    B_dig_out12.BackColor = Color.Gray
                    prep1 = 0

                End If

                .funzion_ter = 5
                .start_hi_ter = &H0
                .start_low_ter = &H14

                .n_reg_hi_ter = prep1


                .n_reg_low_ter = &H0


            End If

            If indice_pulsante = Command.CNG_DOUT13 Then
                'SCRIVERE digit 13

                If B_dig_out13.BackColor = Color.Gray Then
                    B_dig_out13.BackColor = Color.Red
                    prep1 = 255

                ElseIf B_dig_out13.BackColor = Color.Red Then
                    B_dig_out13.BackColor = Color.Gray
                    prep1 = 0

                End If

                .funzion_ter = 5
                .start_hi_ter = &H0
                .start_low_ter = &H15

                .n_reg_hi_ter = prep1


                .n_reg_low_ter = &H0


            End If

            If indice_pulsante = Command.CNG_DOUT14 Then
                'SCRIVERE digit 14

                If B_dig_out14.BackColor = Color.Gray Then
                    B_dig_out14.BackColor = Color.Red
                    prep1 = 255

                ElseIf B_dig_out14.BackColor = Color.Red Then
                    B_dig_out14.BackColor = Color.Gray
                    prep1 = 0

                End If

                .funzion_ter = 5
                .start_hi_ter = &H0
                .start_low_ter = &H16

                .n_reg_hi_ter = prep1


                .n_reg_low_ter = &H0


            End If

            If indice_pulsante = Command.CNG_DOUT15 Then
                'SCRIVERE digit 15

                If B_dig_out15.BackColor = Color.Gray Then
                    B_dig_out15.BackColor = Color.Red
                    prep1 = 255

                ElseIf B_dig_out15.BackColor = Color.Red Then
                    B_dig_out15.BackColor = Color.Gray
                    prep1 = 0

                End If

                .funzion_ter = 5
                .start_hi_ter = &H0
                .start_low_ter = &H17

                .n_reg_hi_ter = prep1


                .n_reg_low_ter = &H0


            End If

            If indice_pulsante = Command.RESET_MAIN Then
                'SCRIVERE digit 4 del 3024

                If BR_4.BackColor = Color.Gray Then
                    ' Coil 0x0005 toggled from the colour of BR_4, in the same way as the other
                    ' output buttons.
                    BR_4.BackColor = Color.Red
                    prep1 = 255

                ElseIf BR_4.BackColor = Color.Red Then
                    BR_4.BackColor = Color.Gray
                    prep1 = 0

                End If

                .funzion_ter = 5
                .start_hi_ter = &H0
                .start_low_ter = &H5

                .n_reg_hi_ter = prep1
                .n_reg_low_ter = &H0
            End If


            'write version of dev when dev is load
            'scrivo versione
            If indice_pulsante = Command.OFF_FRMWR Then


                ' Each of the four characters is cleared and then read from fw_ver_dev. They go
                ' into registers 0x0001 and 0x0002 in reading order, unlike the swapped pairs of
                ' WRT_NAME.
                For ingr = 1 To 4
                    letto(ingr) = Nothing
                    letto(ingr) = Mid(fw_ver_dev.Text, ingr, 1)
                Next

                .funzion_ter = 16
                .start_hi_ter = &H0
                .start_low_ter = &H1
                .n_reg_hi_ter = &H0
                .n_reg_low_ter = &H2
                .byte_count_ter = &H4

                .bite_val(0) = AscW(letto(1))
                .bite_val(1) = AscW(letto(2))
                .bite_val(2) = AscW(letto(3))
                .bite_val(3) = AscW(letto(4))


            End If

            '--------------------------------------
            'chk_comp_cjc
            If indice_pulsante = Command.COMP_CJC Then
                ' Only DAT1485, DAT2016 and DAT3025 are handled here; for any other model this
                ' block sets no field.
                Select Case dispositivo.disp
                    Case "DAT1485", "DAT2016"
                        ' Red sends 255 to coil 0x000B and shows Int, and gray sends 0 and shows
                        ' Ext. The label is updated before the write, whether or not the send
                        ' later succeeds.
                        If chk_comp_cjc.BackColor = Color.Gray Then
                            chk_comp_cjc.BackColor = Color.Red
                            Label73.Text = "Int"
                            prep1 = 255

                        ElseIf chk_comp_cjc.BackColor = Color.Red Then
                            chk_comp_cjc.BackColor = Color.Gray
                            Label73.Text = "Ext"
                            prep1 = 0

                        End If
                        .funzion_ter = 5
                        .start_hi_ter = &H0
                        .start_low_ter = &HB
                        .n_reg_hi_ter = prep1
                        .n_reg_low_ter = &H0
                    Case "DAT3025"
                        ' DAT3025 uses coil 0x000C and shows ON and OFF.
                        If chk_comp_cjc.BackColor = Color.Gray Then
                            chk_comp_cjc.BackColor = Color.Red
                            Label73.Text = "ON"
                            prep1 = 255

                        ElseIf chk_comp_cjc.BackColor = Color.Red Then
                            chk_comp_cjc.BackColor = Color.Gray
                            Label73.Text = "OFF"
                            prep1 = 0

                        End If
                        .funzion_ter = 5
                        .start_hi_ter = &H0
                        .start_low_ter = &HC
                        .n_reg_hi_ter = prep1
                        .n_reg_low_ter = &H0
                End Select

            End If

            If indice_pulsante = Command.SET_VEXC Then 'btn_set_vecc_3025
                ' Index 0 sends off and index 1 sends on to coil 0x000B; any other index leaves
                ' prep1 at 0.
                If cmb_sel_vecc_3025.SelectedIndex = 0 Then
                    prep1 = 0
                ElseIf cmb_sel_vecc_3025.SelectedIndex = 1 Then
                    prep1 = 255
                End If
                .funzion_ter = 5
                .start_hi_ter = &H0
                .start_low_ter = &HB
                .n_reg_hi_ter = prep1
                .n_reg_low_ter = &H0
            End If

            If indice_pulsante = Command.EN_AL Then 'btn_abil_soglie
                ' The checkbox sets coil 0x0038: checked is 255, unchecked is 0.
                If chk_abil_soglie.Checked = False Then
                    prep1 = 0
                ElseIf chk_abil_soglie.Checked = True Then
                    prep1 = 255
                End If
                .funzion_ter = 5
                .start_hi_ter = &H0
                .start_low_ter = &H38
                .n_reg_hi_ter = prep1
                .n_reg_low_ter = &H0
            End If

            If indice_pulsante = Command.WRT_3025_PUP Then 'btn_pup_3025'3025

                ' Colour toggle on coil 0x003A, and in the next block coil 0x003B for
                ' btn_safe_3025.
                If btn_pup_3025.BackColor = Color.Gray Then
                    btn_pup_3025.BackColor = Color.Red
                    prep1 = 255

                ElseIf btn_pup_3025.BackColor = Color.Red Then
                    btn_pup_3025.BackColor = Color.Gray
                    prep1 = 0

                End If
                .funzion_ter = 5
                .start_hi_ter = &H0
                .start_low_ter = &H3A
                .n_reg_hi_ter = prep1
                .n_reg_low_ter = &H0
            End If

            If indice_pulsante = Command.WRT_3025_PUP_SAFE Then 'btn_safe_3025
                If btn_safe_3025.BackColor = Color.Gray Then
                    btn_safe_3025.BackColor = Color.Red
                    prep1 = 255

                ElseIf btn_safe_3025.BackColor = Color.Red Then
                    btn_safe_3025.BackColor = Color.Gray
                    prep1 = 0
                End If
                .funzion_ter = 5
                .start_hi_ter = &H0
                .start_low_ter = &H3B
                .n_reg_hi_ter = prep1
                .n_reg_low_ter = &H0

            End If
            If indice_pulsante = Command.SCRIVI_SOGLIE_FULL Then 'txt_set
                ' The text is converted without scaling and goes to register 0x000F; the next
                ' block sends txt_ril to 0x0010 the same way. Text that is not a number makes the
                ' assignment throw.
                prep1 = txt_set.Text
                .funzion_ter = 6
                .start_hi_ter = &H0
                .start_low_ter = &HF
                .n_reg_hi_ter = Int(prep1 / 256)
                .n_reg_low_ter = prep1 - .n_reg_hi_ter * 256

            End If

            If indice_pulsante = Command.SCRIVI_SOGLIE_REL Then 'txt_ril
                prep1 = txt_ril.Text
                .funzion_ter = 6
                .start_hi_ter = &H0
                .start_low_ter = &H10
                .n_reg_hi_ter = Int(prep1 / 256)
                .n_reg_low_ter = prep1 - .n_reg_hi_ter * 256

            End If

            If indice_pulsante = Command.SCRIVI_DEL_SOGLIE Then 'txt_delay_3025
                prep1 = txt_dels.Text
                ' Seconds become milliseconds, and anything under 200 (0.2 s) is refused before
                ' the request is built. For example 0.5 gives 500, high byte 1 and low byte 244,
                ' in register 0x0011.
                prep1 = prep1 * 1000
                If prep1 < 200 Then
                    If lingua_i Then
                        MsgBox("Errore: il valore minimo per il ritardo è 0,2 secondi. L'operazione di scrittura non verrà eseguita", MsgBoxStyle.Critical)
                    End If
                    If lingua_e Then
                        MsgBox("Error: the minimum value for delay is 0.2 seconds. The writing will be aborted", MsgBoxStyle.Critical)
                    End If
                    If lingua_f Then
                        MsgBox("Erreur: la valeur minimale du retard est de 0,2 seconde. L’écriture sera annulée", MsgBoxStyle.Critical)

                    End If
                    Exit Sub
                End If
                .funzion_ter = 6
                .start_hi_ter = &H0
                .start_low_ter = &H11
                .n_reg_hi_ter = Int(prep1 / 256)
                .n_reg_low_ter = prep1 - .n_reg_hi_ter * 256

            End If


            If indice_pulsante = Command.SCRIVI_MINMAX1 Then 'Min_max
                ' Exactly one of btn_min and btn_max must be checked to choose 0 or 255 for coil
                ' 0x0039. Any other combination leaves prep1 at 0.
                If btn_min.Checked = True And btn_max.Checked = False Then
                    prep1 = &H0
                ElseIf btn_min.Checked = False And btn_max.Checked = True Then
                    prep1 = &HFF
                End If
                .funzion_ter = 5
                .start_hi_ter = &H0
                .start_low_ter = &H39
                .n_reg_hi_ter = prep1
                .n_reg_low_ter = &H0
            End If

            'update offset cjc ch1
            If indice_pulsante = Command.SET_OFFCJC_ch1 Then

                ' The channel 1 offset is always scaled by 10 and written to register 0x000D, with
                ' negatives wrapped as for SET_OFFCJC.
                prep1 = offset_cjc_ch1.Text.ToString * 10

                .funzion_ter = 6
                .start_hi_ter = &H0
                .start_low_ter = &HD

                If prep1 >= 0 Then
                    .n_reg_hi_ter = CInt(Int(prep1 / 256))
                    .n_reg_low_ter = CInt(prep1 - .n_reg_hi_ter * 256)
                Else
                    prep1 = prep1 + 65536
                    .n_reg_hi_ter = CInt(Int(prep1 / 256))
                    .n_reg_low_ter = CInt(prep1 - .n_reg_hi_ter * 256)
                End If
            End If

            'update abilita compnesazione cjc ch1
            If indice_pulsante = Command.COMP_CJC_ch1 Then
                ' Channel 1 compensation uses coil 0x000C and Label84, with the same colour toggle
                ' as chk_comp_cjc.
                If chk_comp_cjc_ch1.BackColor = Color.Gray Then
                    chk_comp_cjc_ch1.BackColor = Color.Red
                    Label84.Text = "Int"
                    prep1 = 255

                ElseIf chk_comp_cjc_ch1.BackColor = Color.Red Then
                    chk_comp_cjc_ch1.BackColor = Color.Gray
                    Label84.Text = "Ext"
                    prep1 = 0

                End If
                .funzion_ter = 5
                .start_hi_ter = &H0
                .start_low_ter = &HC
                .n_reg_hi_ter = prep1
                .n_reg_low_ter = &H0

            End If

            'update offset ingresso 
            If indice_pulsante = Command.WRT_OFF_STRAIN_ch1 Then

                ' Same scale table as WRT_CH_ENA, but keyed on tipo(1) and without codes 22 and
                ' 23. Those codes leave scala_cjc at 0 and so send 0. formato changes here too.
                Select Case tipo(1)
                    Case 1, 2
                        scala_cjc = 100
                        formato = "0.00"
                    Case 4, 5
                        scala_cjc = 1000
                        formato = "0.000"
                    Case 3, 7, 8, 9, 10, 11, 12, 13, 14, 17, 18, 19, 20, 21
                        scala_cjc = 10
                        formato = "0.0"
                    Case 16
                        scala_cjc = 1
                        formato = "0"
                End Select
                prep1 = in_off_ch1.Text.ToString * scala_cjc

                If prep1 >= 0 Then
                    .n_reg_hi_ter = CInt(Int(prep1 / 256))
                    .n_reg_low_ter = CInt(prep1 - .n_reg_hi_ter * 256)
                Else
                    prep1 = prep1 + 65536
                    .n_reg_hi_ter = CInt(Int(prep1 / 256))
                    .n_reg_low_ter = CInt(prep1 - .n_reg_hi_ter * 256)
                End If

                ' Written to register 0x0013, with negatives wrapped to 16 bits above.
                .funzion_ter = 6
                .start_hi_ter = &H0
                .start_low_ter = &H13
            End If

            ' crea_comando runs on the fields set above, then controlla_dispositivo. Only when
            ' controllo is True is anything sent or polled.
            crea_comando()

            controlla_dispositivo()


            If controllo = True Then

                If abilita_tcp = False Then

                    ' Without TCP the serial port must be open. Otherwise the message is shown,
                    ' stop_misura is set and the method leaves without polling.
                    If Form1.SerialPort1.IsOpen = False Then
                        If lingua_i Then

                            MsgBox("Porta Com non aperta", MsgBoxStyle.Information)
                        ElseIf lingua_e Then

                            MsgBox("Port not open", MsgBoxStyle.Information)
                        ElseIf lingua_f Then

                            MsgBox("Port non ouvert", MsgBoxStyle.Information)
                        End If
                        stop_misura = True
                        Exit Sub
                    Else

                        seriale()

                        'scrittura seriale
                        delay(500)

                    End If
                Else
                    Try

                        ' Each TCP send closes the old socket, creates a new TcpClient, calls
                        ' delay(200) and connects again to indirizzo_ip and porta_ip before
                        ' sending comando.vettore_crc. Any exception in these steps is caught and
                        ' dropped, so a failed connection still goes on to the wait, seriale and
                        ' the poll.
                        tcpClient.Client.Close()
                        tcpClient = New System.Net.Sockets.TcpClient()
                        delay(200)
                        tcpClient.Client.Connect(indirizzo_ip, porta_ip)
                        invia_tcp(comando.vettore_crc)
                    Catch ex As Exception

                    End Try
                    delay(500)
                    seriale()
                End If
                ' true_add gets c back after the sends to address 0xFF: button 32 and button 19's
                ' Case Else branch, that is, on models other than DAT3022, DAT3024 and DAT3028.
                If indice_pulsante = Command.WRT_TIM_ADDR Or (indice_pulsante = Command.WRT_SYNC And Not dispositivo.disp = "DAT3022" And Not dispositivo.disp = "DAT3024" And Not dispositivo.disp = "DAT3028") Then
                    true_add.Text = c.ToString
                End If
                ' The form is refreshed by calling the single-poll click handler directly, with Me
                ' as sender and empty event arguments.
                button_single_poll_Click(Me, System.EventArgs.Empty)
            End If
        End With


    End Sub

End Class
