' Grades per-channel readings of a device on a form with up to eight channels, showing each value
' in a text box coloured LawnGreen for pass or Red for fail and keeping the outcome in shared
' Boolean arrays indexed by channel. Readings at three scale points, zero, mezzo and span, are
' checked against a reference within a tolerance, with the signed deviation left in the shared
' differenza_mis and a line added to Tara_log. A separate check grades a multimeter voltage for
' channels 0 to 3 against a fixed 13 to 17 window. The remaining routines map a channel number
' either onto a per-channel button handler or onto a register read request placed in the shared
' comando structure and sent over serial or TCP, then wait a fixed time before returning.
Partial Public Class Taratura
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Shows one reading in the text box picked by canale (0 to 7) and punto_scala, then grades it.
    ''' A reading within limite_err of riferimento turns the box LawnGreen and sets the matching
    ''' esito flag True; otherwise the box turns Red and the flag is set False. The result is valore
    ''' minus riferimento, which is also left in the shared differenza_mis. No return type is
    ''' declared, so the caller receives it as Object.
    ''' </summary>
    Public Function controllo_canale(ByVal valore As Single, ByVal riferimento As Single, ByVal canale As Byte, ByVal punto_scala As String, ByVal limite_err As Short)
        ' Stays False when punto_scala is none of "zero", "mezzo" or "span". In that case nothing
        ' is displayed or graded, and the log reports the value as correct.
        Dim err As Boolean = False

        differenza_mis = 0

        'qua lo converto altrimenti out of range per i valori negativi
        If dispositivo.disp <> "DAT10024" AndAlso dispositivo.disp <> "DAT3024ISO" Then
            ' On devices other than the two DAT models, a zero-point reading is treated as a
            ' 16-bit two's-complement count, so values above 32767 fold back to negative: 65530
            ' becomes 65530 - 65536 = -6. Only the zero point gets this; mezzo and span readings
            ' are used as given.
            If punto_scala = "zero" Then
                If valore > 32767 Then valore -= 65536
            End If
        End If

        ' Each channel has three boxes: cont_min_n for zero, cont_mez_n for mezzo and cont_max_n
        ' for span. Each box is first set LightGray and emptied, and the grading block below then
        ' recolours it.
        Select Case canale
            Case 0
                If punto_scala = "zero" Then
                    cont_min_0.BackColor = Color.LightGray
                    cont_min_0.Text = ""
                    ' For the two DAT models the value is shown divided by 1000 with three
                    ' decimals, so 12345 shows as 12.345. This scaling is for display only; the
                    ' tolerance check below still uses the unscaled valore and riferimento.
                    If dispositivo.disp = "DAT10024" Or dispositivo.disp = "DAT3024ISO" Then
                        cont_min_0.Text = (valore / 1000).ToString("0.000")
                    Else
                        cont_min_0.Text = valore.ToString
                    End If

                End If
                If punto_scala = "mezzo" Then
                    cont_mez_0.BackColor = Color.LightGray
                    cont_mez_0.Text = ""
                    If dispositivo.disp = "DAT10024" Or dispositivo.disp = "DAT3024ISO" Then
                        cont_mez_0.Text = (valore / 1000).ToString("0.000")
                    Else
                        cont_mez_0.Text = valore.ToString
                    End If

                End If
                If punto_scala = "span" Then
                    cont_max_0.BackColor = Color.LightGray
                    cont_max_0.Text = ""
                    If dispositivo.disp = "DAT10024" Or dispositivo.disp = "DAT3024ISO" Then
                        cont_max_0.Text = (valore / 1000).ToString("0.000")
                    Else
                        cont_max_0.Text = valore.ToString
                    End If

                End If
            Case 1
                If punto_scala = "zero" Then
                    cont_min_1.BackColor = Color.LightGray
                    cont_min_1.Text = ""
                    If dispositivo.disp = "DAT10024" Or dispositivo.disp = "DAT3024ISO" Then
                        cont_min_1.Text = (valore / 1000).ToString("0.000")
                    Else
                        cont_min_1.Text = valore.ToString
                    End If

                End If
                If punto_scala = "mezzo" Then
                    cont_mez_1.BackColor = Color.LightGray
                    cont_mez_1.Text = ""
                    If dispositivo.disp = "DAT10024" Or dispositivo.disp = "DAT3024ISO" Then
                        cont_mez_1.Text = (valore / 1000).ToString("0.000")
                    Else
                        cont_mez_1.Text = valore.ToString
                    End If

                End If
                If punto_scala = "span" Then
                    cont_max_1.BackColor = Color.LightGray
                    cont_max_1.Text = ""
                    If dispositivo.disp = "DAT10024" Or dispositivo.disp = "DAT3024ISO" Then
                        cont_max_1.Text = (valore / 1000).ToString("0.000")
                    Else
                        cont_max_1.Text = valore.ToString
                    End If

                End If
            Case 2
                If punto_scala = "zero" Then
                    cont_min_2.BackColor = Color.LightGray
                    cont_min_2.Text = ""
                    If dispositivo.disp = "DAT10024" Or dispositivo.disp = "DAT3024ISO" Then
                        cont_min_2.Text = (valore / 1000).ToString("0.000")
                    Else
                        cont_min_2.Text = valore.ToString
                    End If

                End If
                If punto_scala = "mezzo" Then
                    cont_mez_2.BackColor = Color.LightGray
                    cont_mez_2.Text = ""
                    If dispositivo.disp = "DAT10024" Or dispositivo.disp = "DAT3024ISO" Then
                        cont_mez_2.Text = (valore / 1000).ToString("0.000")
                    Else
                        cont_mez_2.Text = valore.ToString
                    End If

                End If
                If punto_scala = "span" Then
                    cont_max_2.BackColor = Color.LightGray
                    cont_max_2.Text = ""
                    If dispositivo.disp = "DAT10024" Or dispositivo.disp = "DAT3024ISO" Then
                        cont_max_2.Text = (valore / 1000).ToString("0.000")
                    Else
                        cont_max_2.Text = valore.ToString
                    End If

                End If
            Case 3
                If punto_scala = "zero" Then
                    cont_min_3.BackColor = Color.LightGray
                    cont_min_3.Text = ""
                    If dispositivo.disp = "DAT10024" Or dispositivo.disp = "DAT3024ISO" Then
                        cont_min_3.Text = (valore / 1000).ToString("0.000")
                    Else
                        cont_min_3.Text = valore.ToString
                    End If

                End If
                If punto_scala = "mezzo" Then
                    cont_mez_3.BackColor = Color.LightGray
                    cont_mez_3.Text = ""
                    If dispositivo.disp = "DAT10024" Or dispositivo.disp = "DAT3024ISO" Then
                        cont_mez_3.Text = (valore / 1000).ToString("0.000")
                    Else
                        cont_mez_3.Text = valore.ToString
                    End If

                End If
                If punto_scala = "span" Then
                    cont_max_3.BackColor = Color.LightGray
                    cont_max_3.Text = ""
                    If dispositivo.disp = "DAT10024" Or dispositivo.disp = "DAT3024ISO" Then
                        cont_max_3.Text = (valore / 1000).ToString("0.000")
                    Else
                        cont_max_3.Text = valore.ToString
                    End If

                End If
            Case 4
                If punto_scala = "zero" Then
                    cont_min_4.BackColor = Color.LightGray
                    cont_min_4.Text = ""
                    If dispositivo.disp = "DAT10024" Or dispositivo.disp = "DAT3024ISO" Then
                        cont_min_4.Text = (valore / 1000).ToString("0.000")
                    Else
                        cont_min_4.Text = valore.ToString
                    End If

                End If
                If punto_scala = "mezzo" Then
                    cont_mez_4.BackColor = Color.LightGray
                    cont_mez_4.Text = ""
                    If dispositivo.disp = "DAT10024" Or dispositivo.disp = "DAT3024ISO" Then
                        cont_mez_4.Text = (valore / 1000).ToString("0.000")
                    Else
                        cont_mez_4.Text = valore.ToString
                    End If

                End If
                If punto_scala = "span" Then
                    cont_max_4.BackColor = Color.LightGray
                    cont_max_4.Text = ""
                    If dispositivo.disp = "DAT10024" Or dispositivo.disp = "DAT3024ISO" Then
                        cont_max_4.Text = (valore / 1000).ToString("0.000")
                    Else
                        cont_max_4.Text = valore.ToString
                    End If

                End If
            Case 5
                If punto_scala = "zero" Then
                    cont_min_5.BackColor = Color.LightGray
                    cont_min_5.Text = ""
                    If dispositivo.disp = "DAT10024" Or dispositivo.disp = "DAT3024ISO" Then
                        cont_min_5.Text = (valore / 1000).ToString("0.000")
                    Else
                        cont_min_5.Text = valore.ToString
                    End If

                End If
                If punto_scala = "mezzo" Then
                    cont_mez_5.BackColor = Color.LightGray
                    cont_mez_5.Text = ""
                    If dispositivo.disp = "DAT10024" Or dispositivo.disp = "DAT3024ISO" Then
                        cont_mez_5.Text = (valore / 1000).ToString("0.000")
                    Else
                        cont_mez_5.Text = valore.ToString
                    End If

                End If
                If punto_scala = "span" Then
                    cont_max_5.BackColor = Color.LightGray
                    cont_max_5.Text = ""
                    If dispositivo.disp = "DAT10024" Or dispositivo.disp = "DAT3024ISO" Then
                        cont_max_5.Text = (valore / 1000).ToString("0.000")
                    Else
                        cont_max_5.Text = valore.ToString
                    End If

                End If
            Case 6
                If punto_scala = "zero" Then
                    cont_min_6.BackColor = Color.LightGray
                    cont_min_6.Text = ""
                    If dispositivo.disp = "DAT10024" Or dispositivo.disp = "DAT3024ISO" Then
                        cont_min_6.Text = (valore / 1000).ToString("0.000")
                    Else
                        cont_min_6.Text = valore.ToString
                    End If

                End If
                If punto_scala = "mezzo" Then
                    cont_mez_6.BackColor = Color.LightGray
                    cont_mez_6.Text = ""
                    If dispositivo.disp = "DAT10024" Or dispositivo.disp = "DAT3024ISO" Then
                        cont_mez_6.Text = (valore / 1000).ToString("0.000")
                    Else
                        cont_mez_6.Text = valore.ToString
                    End If

                End If
                If punto_scala = "span" Then
                    cont_max_6.BackColor = Color.LightGray
                    cont_max_6.Text = ""
                    If dispositivo.disp = "DAT10024" Or dispositivo.disp = "DAT3024ISO" Then
                        cont_max_6.Text = (valore / 1000).ToString("0.000")
                    Else
                        cont_max_6.Text = valore.ToString
                    End If

                End If
            ' Channel 7 is the last case. For a canale above 7 no box is written here, and the
            ' grading block below sets no result flag.
            Case 7
                If punto_scala = "zero" Then
                    cont_min_7.BackColor = Color.LightGray
                    cont_min_7.Text = ""
                    If dispositivo.disp = "DAT10024" Or dispositivo.disp = "DAT3024ISO" Then
                        cont_min_7.Text = (valore / 1000).ToString("0.000")
                    Else
                        cont_min_7.Text = valore.ToString
                    End If

                End If
                If punto_scala = "mezzo" Then
                    cont_mez_7.BackColor = Color.LightGray
                    cont_mez_7.Text = ""
                    If dispositivo.disp = "DAT10024" Or dispositivo.disp = "DAT3024ISO" Then
                        cont_mez_7.Text = (valore / 1000).ToString("0.000")
                    Else
                        cont_mez_7.Text = valore.ToString
                    End If

                End If
                If punto_scala = "span" Then
                    cont_max_7.BackColor = Color.LightGray
                    cont_max_7.Text = ""
                    If dispositivo.disp = "DAT10024" Or dispositivo.disp = "DAT3024ISO" Then
                        cont_max_7.Text = (valore / 1000).ToString("0.000")
                    Else
                        cont_max_7.Text = valore.ToString
                    End If

                End If
        End Select

        ' The test is strict, so a deviation exactly equal to limite_err passes. With riferimento
        ' 1000 and limite_err 5, valore 1005 gives 5 and turns green, while 1006 gives 6 and turns
        ' red. On DAT models limite_err is compared in the unscaled units, not the divided-by-1000
        ' units shown.
        If Math.Abs(valore - riferimento) > limite_err Then
            ' Only the flag array matching punto_scala is touched. A failure at one scale point
            ' therefore leaves that channel's results for the other two points as they were.
            If punto_scala = "zero" Then
                If canale = 0 Then cont_min_0.BackColor = Color.Red : esito_tar_zero(canale) = False
                If canale = 1 Then cont_min_1.BackColor = Color.Red : esito_tar_zero(canale) = False
                If canale = 2 Then cont_min_2.BackColor = Color.Red : esito_tar_zero(canale) = False
                If canale = 3 Then cont_min_3.BackColor = Color.Red : esito_tar_zero(canale) = False
                If canale = 4 Then cont_min_4.BackColor = Color.Red : esito_tar_zero(canale) = False
                If canale = 5 Then cont_min_5.BackColor = Color.Red : esito_tar_zero(canale) = False
                If canale = 6 Then cont_min_6.BackColor = Color.Red : esito_tar_zero(canale) = False
                If canale = 7 Then cont_min_7.BackColor = Color.Red : esito_tar_zero(canale) = False
            End If
            If punto_scala = "mezzo" Then
                If canale = 0 Then cont_mez_0.BackColor = Color.Red : esito_tar_mezzo(canale) = False
                If canale = 1 Then cont_mez_1.BackColor = Color.Red : esito_tar_mezzo(canale) = False
                If canale = 2 Then cont_mez_2.BackColor = Color.Red : esito_tar_mezzo(canale) = False
                If canale = 3 Then cont_mez_3.BackColor = Color.Red : esito_tar_mezzo(canale) = False
                If canale = 4 Then cont_mez_4.BackColor = Color.Red : esito_tar_mezzo(canale) = False
                If canale = 5 Then cont_mez_5.BackColor = Color.Red : esito_tar_mezzo(canale) = False
                If canale = 6 Then cont_mez_6.BackColor = Color.Red : esito_tar_mezzo(canale) = False
                If canale = 7 Then cont_mez_7.BackColor = Color.Red : esito_tar_mezzo(canale) = False
            End If
            If punto_scala = "span" Then
                If canale = 0 Then cont_max_0.BackColor = Color.Red : esito_tar_span(canale) = False
                If canale = 1 Then cont_max_1.BackColor = Color.Red : esito_tar_span(canale) = False
                If canale = 2 Then cont_max_2.BackColor = Color.Red : esito_tar_span(canale) = False
                If canale = 3 Then cont_max_3.BackColor = Color.Red : esito_tar_span(canale) = False
                If canale = 4 Then cont_max_4.BackColor = Color.Red : esito_tar_span(canale) = False
                If canale = 5 Then cont_max_5.BackColor = Color.Red : esito_tar_span(canale) = False
                If canale = 6 Then cont_max_6.BackColor = Color.Red : esito_tar_span(canale) = False
                If canale = 7 Then cont_max_7.BackColor = Color.Red : esito_tar_span(canale) = False
            End If

        Else
            ' The pass branch overwrites any earlier False, so repeating a check on the same
            ' channel and point keeps only the latest outcome.
            If punto_scala = "zero" Then
                If canale = 0 Then cont_min_0.BackColor = Color.LawnGreen : esito_tar_zero(canale) = True
                If canale = 1 Then cont_min_1.BackColor = Color.LawnGreen : esito_tar_zero(canale) = True
                If canale = 2 Then cont_min_2.BackColor = Color.LawnGreen : esito_tar_zero(canale) = True
                If canale = 3 Then cont_min_3.BackColor = Color.LawnGreen : esito_tar_zero(canale) = True
                If canale = 4 Then cont_min_4.BackColor = Color.LawnGreen : esito_tar_zero(canale) = True
                If canale = 5 Then cont_min_5.BackColor = Color.LawnGreen : esito_tar_zero(canale) = True
                If canale = 6 Then cont_min_6.BackColor = Color.LawnGreen : esito_tar_zero(canale) = True
                If canale = 7 Then cont_min_7.BackColor = Color.LawnGreen : esito_tar_zero(canale) = True
            End If
            If punto_scala = "mezzo" Then
                If canale = 0 Then cont_mez_0.BackColor = Color.LawnGreen : esito_tar_mezzo(canale) = True
                If canale = 1 Then cont_mez_1.BackColor = Color.LawnGreen : esito_tar_mezzo(canale) = True
                If canale = 2 Then cont_mez_2.BackColor = Color.LawnGreen : esito_tar_mezzo(canale) = True
                If canale = 3 Then cont_mez_3.BackColor = Color.LawnGreen : esito_tar_mezzo(canale) = True
                If canale = 4 Then cont_mez_4.BackColor = Color.LawnGreen : esito_tar_mezzo(canale) = True
                If canale = 5 Then cont_mez_5.BackColor = Color.LawnGreen : esito_tar_mezzo(canale) = True
                If canale = 6 Then cont_mez_6.BackColor = Color.LawnGreen : esito_tar_mezzo(canale) = True
                If canale = 7 Then cont_mez_7.BackColor = Color.LawnGreen : esito_tar_mezzo(canale) = True
            End If
            If punto_scala = "span" Then
                If canale = 0 Then cont_max_0.BackColor = Color.LawnGreen : esito_tar_span(canale) = True
                If canale = 1 Then cont_max_1.BackColor = Color.LawnGreen : esito_tar_span(canale) = True
                If canale = 2 Then cont_max_2.BackColor = Color.LawnGreen : esito_tar_span(canale) = True
                If canale = 3 Then cont_max_3.BackColor = Color.LawnGreen : esito_tar_span(canale) = True
                If canale = 4 Then cont_max_4.BackColor = Color.LawnGreen : esito_tar_span(canale) = True
                If canale = 5 Then cont_max_5.BackColor = Color.LawnGreen : esito_tar_span(canale) = True
                If canale = 6 Then cont_max_6.BackColor = Color.LawnGreen : esito_tar_span(canale) = True
                If canale = 7 Then cont_max_7.BackColor = Color.LawnGreen : esito_tar_span(canale) = True
            End If

        End If

        ' err is read back from the flag just written rather than from the comparison itself, so
        ' it is the negation of that flag for the graded point.
        If punto_scala = "zero" Then
            If esito_tar_zero(canale) = False Then
                err = True
            Else
                err = False
            End If
        End If

        If punto_scala = "mezzo" Then
            If esito_tar_mezzo(canale) = False Then
                err = True
            Else
                err = False
            End If
        End If
        If punto_scala = "span" Then
            If esito_tar_span(canale) = False Then
                err = True
            Else
                err = False
            End If
        End If

        ' The sign is measured minus reference, so valore 998 against riferimento 1000 gives -2.
        ' For the zero point on non-DAT devices this uses the folded, possibly negative value.
        differenza_mis = valore - riferimento

        ' The failure line also records the bytes at indexes 3 and 4 of dati_ricevuti. This method
        ' does not otherwise read them, so they hold whatever the last reception left there.
        If err Then
            Tara_log.AppendText("Valore misurato: " & valore & " errato; contenuto byte del dato: dati_ricevuti(3): " & dati_ricevuti(3) & "dati_ricevuti(4): " & dati_ricevuti(4) & ";  Differenza: " & differenza_mis.ToString & "  Ref: " & riferimento.ToString & vbCrLf)
        Else
            Tara_log.AppendText("Valore misurato: " & valore & " corretto" & vbCrLf)

        End If

        Return differenza_mis

    End Function




    ''' <summary>
    ''' Takes one multimeter reading through Conf_mult and GetMult, then reads the result from the
    ''' shared misura_multimetro. The reading is graded for auxiliary channel canale into esito_vaux
    ''' and the matching Txt_val_aux box.
    ''' </summary>
    Public Sub controlla_vaux(ByVal canale As Byte)

        Conf_mult("REM", "VOLT")
        ' The code relies on these fixed 200 ms waits, not on any completion signal, between
        ' configuring the meter, reading it and using misura_multimetro.
        delay(200)
        GetMult()
        delay(200)
        ' The shared field itself is divided, so after this call misura_multimetro holds the
        ' scaled value. For example, a raw 15230 becomes 15.23, which passes.
        misura_multimetro = misura_multimetro / 1000

        ' Bounds are inclusive: 13.000 and 17.000 pass, while 12.999 fails. For channels above 3
        ' misura_multimetro is still updated, but nothing is shown or graded.
        If canale = 0 Then
            Txt_val_aux0.Text = Math.Round(misura_multimetro, 3).ToString
            If misura_multimetro < 13 Or misura_multimetro > 17 Then Txt_val_aux0.BackColor = Color.Red : esito_vaux(0) = False Else Txt_val_aux0.BackColor = Color.LawnGreen : esito_vaux(0) = True
        End If
        If canale = 1 Then
            Txt_val_aux1.Text = Math.Round(misura_multimetro, 3).ToString
            If misura_multimetro < 13 Or misura_multimetro > 17 Then Txt_val_aux1.BackColor = Color.Red : esito_vaux(1) = False Else Txt_val_aux1.BackColor = Color.LawnGreen : esito_vaux(1) = True
        End If
        If canale = 2 Then
            Txt_val_aux2.Text = Math.Round(misura_multimetro, 3).ToString
            If misura_multimetro < 13 Or misura_multimetro > 17 Then Txt_val_aux2.BackColor = Color.Red : esito_vaux(2) = False Else Txt_val_aux2.BackColor = Color.LawnGreen : esito_vaux(2) = True
        End If
        If canale = 3 Then
            Txt_val_aux3.Text = Math.Round(misura_multimetro, 3).ToString
            If misura_multimetro < 13 Or misura_multimetro > 17 Then Txt_val_aux3.BackColor = Color.Red : esito_vaux(3) = False Else Txt_val_aux3.BackColor = Color.LawnGreen : esito_vaux(3) = True
        End If
    End Sub


    ''' <summary>
    ''' Calls the Zero click handler of the given channel directly, with the form as sender and
    ''' empty event args, so it does whatever that button does. A canale above 7 calls nothing.
    ''' </summary>
    Public Sub tara_zero(ByVal canale As Byte)


        If canale = 0 Then Zero0_Click(Me, EventArgs.Empty)
        If canale = 1 Then Zero1_Click(Me, EventArgs.Empty)
        If canale = 2 Then Zero2_Click(Me, EventArgs.Empty)
        If canale = 3 Then Zero3_Click(Me, EventArgs.Empty)
        If canale = 4 Then Zero4_Click(Me, EventArgs.Empty)
        If canale = 5 Then Zero5_Click(Me, EventArgs.Empty)
        If canale = 6 Then Zero6_Click(Me, EventArgs.Empty)
        If canale = 7 Then Zero7_Click(Me, EventArgs.Empty)


    End Sub


    ''' <summary>
    ''' Uses the same dispatch as tara_zero, but for the Span handlers. A canale above 7 calls
    ''' nothing.
    ''' </summary>
    Public Sub tara_span(ByVal canale As Byte)
        If canale = 0 Then Span0_Click(Me, EventArgs.Empty)
        If canale = 1 Then Span1_Click(Me, EventArgs.Empty)
        If canale = 2 Then Span2_Click(Me, EventArgs.Empty)
        If canale = 3 Then Span3_Click(Me, EventArgs.Empty)
        If canale = 4 Then Span4_Click(Me, EventArgs.Empty)
        If canale = 5 Then Span5_Click(Me, EventArgs.Empty)
        If canale = 6 Then Span6_Click(Me, EventArgs.Empty)
        If canale = 7 Then Span7_Click(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Selects register 14 plus canale (channel 3 reads register 17), builds a one-register read
    ''' request in the shared comando and sends it. A canale above 7 leaves ind_reg as an earlier
    ''' call set it, so that register is requested again.
    ''' </summary>
    Public Sub assegna_reg_canale_lettura(ByVal canale As Byte)
        'qui assegno il registro con il valore del canale da leggere
        If canale = 0 Then ind_reg = 14
        If canale = 1 Then ind_reg = 15
        If canale = 2 Then ind_reg = 16
        If canale = 3 Then ind_reg = 17
        If canale = 4 Then ind_reg = 18
        If canale = 5 Then ind_reg = 19
        If canale = 6 Then ind_reg = 20
        If canale = 7 Then ind_reg = 21


        ' The fields follow the Modbus RTU request layout: slave address 1, function 4 (read input
        ' registers), a start address split into high and low bytes, and a register count of 1.
        ' For channels 0 to 7 the register is at most 21, so the high start byte stays 0.
        comando.indirizzo_ter = 1
        comando.funzion_ter = 4
        comando.start_hi_ter = 0
        comando.start_low_ter = ind_reg
        comando.n_reg_hi_ter = 0
        comando.n_reg_low_ter = 1

        ' Called only after all six fields are filled, so the packet built from comando reflects
        ' this channel's request.
        crea_comando()

        ' With abilita_tcp False the packet goes out only through seriale. With it True,
        ' comando.vettore_crc is sent over TCP and seriale is still called afterwards.
        If Not abilita_tcp Then
            seriale()           'invia il pacchetto al convertitore attraverso la seriale
        Else
            invia_tcp(comando.vettore_crc)
            seriale()
        End If

        ' The method does not return until this one-second wait ends, so each channel read request
        ' takes at least a second.
        delay(1000)
    End Sub


End Class
