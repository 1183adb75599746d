Partial Public Class Taratura
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes calibration command codice to the module in calibration (slave 1), Modbus function 6
    ''' to register 0: 0 to 7 calibrate the zero of channel 0 to 7, 8 to 15 the span of channel 0 to
    ''' 7, 16 copies the calibration values. The echo is checked by compara_domanda_risposta and
    ''' logged in Tara_log; outside the automatic calibration a wrong echo also shows a message.
    ''' </summary>
    Private Sub taratura_dispositivo(ByVal codice As Byte)
        inizializza()
        comando.indirizzo_ter = 1
        comando.funzion_ter = 6
        comando.start_hi_ter = 0
        comando.start_low_ter = 0
        comando.n_reg_hi_ter = 0
        comando.n_reg_low_ter = codice
        crea_comando()
        Dim domanda As String = comando.messaggio

        If Not abilita_tcp Then
            seriale()
        Else
            invia_tcp(comando.vettore_crc)
            seriale()
        End If

        If compara_domanda_risposta() Then
            Tara_log.AppendText("Comando " & codice & ":" & domanda & ", risposta:" & ricevi_messaggio & " corretta" & vbCrLf)
        Else
            Tara_log.AppendText("Comando " & codice & ":" & domanda & ", risposta:" & ricevi_messaggio & " errata" & vbCrLf)
            If Not tara_auto Then MsgBox("Errore di taratura, risposta:" & ricevi_messaggio, MsgBoxStyle.Critical)
        End If
        delay(500)
    End Sub

    ''' <summary>
    ''' The automatic calibration (Start): zero and span of each ticked channel with the calibrator
    ''' set to val_tz_n and val_ts_n (on DAT3019/DAT10019 to the default presets of R low and R hi),
    ''' then, as the procedure boxes ask, copy of the values, check of zero, middle and span against
    ''' Txt_lim_err with a result per channel, auxiliary voltages, CJC reference and final name.
    ''' Steps that need the operator wait for Riprendi.
    ''' </summary>
    Private Sub start_taratura()
        Dim inizio As DateTime = Now
        ' The result goes to the level whose radio button is ticked (50, 100 or 250); low if none.
        Dim livello As String = "low"
        For Each r As RadioButton In Tarat_man.Controls.OfType(Of RadioButton)()
            If r.Checked And r.Name.StartsWith("ch_int") Then livello = "medio"
            If r.Checked And r.Name.StartsWith("ch_hi") Then livello = "high"
        Next
        tara_auto = True
        Tara_log.Clear()
        Tara_log.AppendText("Taratura " & dispositivo.disp & vbCrLf)

        If chk_contr_consumi.Checked Then
            ' The module is powered from the supply on COM 4: off, INIT set by the operator, on.
            Button12.PerformClick()
            attendi_operatore("Mettere il dispositivo in INIT e premere Riprendi")
            Button11.PerformClick()
        End If
        If chk_ver_firm.Checked Then set_stringa_prog.PerformClick()

        If dispositivo.disp = "DAT3019" Or dispositivo.disp = "DAT10019" Then
            Leggi_dati_3019_10019()
            If chk_rl_3019.Checked Then preset_3019(1) : tara_canali()
            If chk_rh_3019.Checked Then preset_3019(2) : tara_canali()
        Else
            tara_canali()
        End If
        If Chk_copia_taratura.Checked Then taratura_dispositivo(16)
        If Test_out_init.Checked Then attendi_operatore("Rimuovere INIT e premere Riprendi")

        For canale As Byte = 0 To 7
            If Not CType(Tarat_man.Controls("Check_canale_" & canale), CheckBox).Checked Then Continue For
            Switch(Format(canale + 1, "00") & "C", 0)
            If chk_misure.Checked Then
                Dim tz As Double = Val(Tarat_man.Controls("val_tz_" & canale).Text)
                Dim ts As Double = Val(Tarat_man.Controls("val_ts_" & canale).Text)
                controllo_punto(canale, tz, "zero")
                controllo_punto(canale, (tz + ts) / 2, "mezzo")
                controllo_punto(canale, ts, "span")
                Dim esito As Boolean = esito_tar_zero(canale) And esito_tar_mezzo(canale) And esito_tar_span(canale)
                If livello = "low" Then esito_tar_low(canale) = esito
                If livello = "medio" Then esito_tar_int(canale) = esito
                If livello = "high" Then esito_tar_hi(canale) = esito
                visualizza_esito_tar(canale, livello)
                Tara_log.AppendText("Canale " & canale & IIf(esito, " tarato", " NON tarato") & vbCrLf)
            End If
            If chk_mult_tar_man.Checked And canale <= 3 Then controlla_vaux(canale)
            Switch(Format(canale + 1, "00") & "A", 0)
        Next

        If Check_cjc.Checked Then
            Button5_Click(Me, EventArgs.Empty)
            Misura_tamb.Text = MisuraCJC_cal.Text
            Tara_log.AppendText("T amb. calibratore: " & Misura_tamb.Text & vbCrLf)
        End If
        If chk_prog_fin.Checked Then set_nome_pezzo_3000.PerformClick()
        If chk_spegni.Checked Then Button12.PerformClick()

        tara_auto = False
        Txt_tempo.Text = (Now - inizio).TotalSeconds.ToString("0") & " s"
        Tara_log.AppendText("Fine taratura" & vbCrLf)
    End Sub

    ''' <summary>
    ''' Calibrates zero and span of each ticked channel, routed through the switch unit.
    ''' </summary>
    Private Sub tara_canali()
        For canale As Byte = 0 To 7
            If Not CType(Tarat_man.Controls("Check_canale_" & canale), CheckBox).Checked Then Continue For
            Tara_log.AppendText("Canale " & canale & vbCrLf)
            Switch(Format(canale + 1, "00") & "C", 0)
            imposta_calibratore(Val(Tarat_man.Controls("val_tz_" & canale).Text))
            tara_zero(canale)
            imposta_calibratore(Val(Tarat_man.Controls("val_ts_" & canale).Text))
            tara_span(canale)
            Switch(Format(canale + 1, "00") & "A", 0)
        Next
    End Sub

    ''' <summary>
    ''' DAT3019/DAT10019: sets every channel to input type tipo (1 R low, 2 R hi) and puts the
    ''' default presets of the calibrator in use, plus the form's offset, in val_tz_n and val_ts_n.
    ''' </summary>
    Private Sub preset_3019(ByVal tipo As Byte)
        Dim d As Boolean = dispositivo.disp = "DAT3019"
        Dim m As Boolean = scelta_mcal200.Checked
        Dim zero(), span() As Single
        Dim offset As Single
        If tipo = 1 Then
            zero = If(d, If(m, valori_default_3019_mcal_rlow100, valori_default_3019_calys_rlow100), If(m, valori_default_10019_mcal_rlow100, valori_default_10019_calys_rlow100))
            span = If(d, If(m, valori_default_3019_mcal_rlow500, valori_default_3019_calys_rlow500), If(m, valori_default_10019_mcal_rlow300, valori_default_10019_calys_rlow300))
            offset = offset_UpDownlow.Value
        Else
            zero = If(d, If(m, valori_default_3019_mcal_rhi1000, valori_default_3019_calys_rhi1000), If(m, valori_default_10019_mcal_rhi1000, valori_default_10019_calys_rhi1000))
            span = If(d, If(m, valori_default_3019_mcal_rhi2000, valori_default_3019_calys_rhi2000), If(m, valori_default_10019_mcal_rhi2000, valori_default_10019_calys_rhi2000))
            offset = offset_UpDownhi.Value
        End If
        For c As Integer = 0 To 7
            CType(Device.Controls.Find("Cmb_inputtype" & c, True)(0), ComboBox).SelectedIndex = tipo
            Tarat_man.Controls("val_tz_" & c).Text = Trim(Str(zero(c) + offset))
            Tarat_man.Controls("val_ts_" & c).Text = Trim(Str(span(c) + offset))
        Next
        address_comando = 1
        Device.wrt_input.PerformClick()
        delay(200)
    End Sub

    ''' <summary>
    ''' Sets the calibrator in use (the Test_cal choice) to valore, with the type in sel_cal.
    ''' </summary>
    Private Sub imposta_calibratore(ByVal valore As Double)
        Tara_log.AppendText("Calibratore: " & valore & vbCrLf)
        misura_calibratore.Text = Trim(Str(valore))
        Button4_Click(Me, EventArgs.Empty)
        delay(1000)
    End Sub

    ''' <summary>
    ''' Sets the calibrator to valore, reads the channel and judges the reading at punto_scala.
    ''' </summary>
    Private Sub controllo_punto(ByVal canale As Byte, ByVal valore As Double, ByVal punto_scala As String)
        imposta_calibratore(valore)
        assegna_reg_canale_lettura(canale)
        controllo_canale(Val(dati_ricevuti(3)) * 256 + Val(dati_ricevuti(4)), valore, canale, punto_scala, CShort(Val(Txt_lim_err.Text)))
    End Sub

    ''' <summary>
    ''' Logs what the operator must do and waits, keeping the form live, until Riprendi is pressed.
    ''' </summary>
    Private Sub attendi_operatore(ByVal testo As String)
        riprendi = False
        Tara_log.AppendText(testo & vbCrLf)
        Do Until riprendi
            delay(100)
        Loop
    End Sub

    Private Sub b_riprendi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_riprendi.Click
        riprendi = True
    End Sub

    ''' <summary>
    ''' Deseleziona tutto: unticks the eight channels.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        For c As Integer = 0 To 7
            CType(Tarat_man.Controls("Check_canale_" & c), CheckBox).Checked = False
        Next
    End Sub

    ''' <summary>
    ''' Seleziona tutto: ticks the eight channels.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        For c As Integer = 0 To 7
            CType(Tarat_man.Controls("Check_canale_" & c), CheckBox).Checked = True
        Next
    End Sub

    Private Sub selezione_cliente_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selezione_cliente.SelectedIndexChanged
        cliente_selezionato = CStr(selezione_cliente.SelectedItem)
    End Sub

    ''' <summary>
    ''' Writes the name "&lt;:-)" to the module at address 1, as the 3014 bench does before calibrating.
    ''' </summary>
    Private Sub set_stringa_prog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles set_stringa_prog.Click
        Device.name_dev.Text = "<:-)"
        address_comando = 1
        Device.wrt_name.PerformClick()
        delay(200)
        If errore_collaudo_comm = True Then MsgBox("Errore di comunicazione con il dispositivo in test", MsgBoxStyle.Critical)
    End Sub

    ''' <summary>
    ''' Writes the product name for the chosen customer and model to the module at address 1, as the
    ''' 3014 bench does; a model or customer not listed writes the name Device already shows.
    ''' </summary>
    Private Sub set_nome_pezzo_3000_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles set_nome_pezzo_3000.Click
        If dispositivo.disp = "DAT3014" Then
            If cliente_selezionato = "GALVANO" Then
                Device.name_dev.Text = "RTD1"
            ElseIf cliente_selezionato = "SOLTEZO" Or cliente_selezionato = "LANROZA" Or cliente_selezionato = "TALRIVAN" Then
                Device.name_dev.Text = "3014"
            End If
        ElseIf dispositivo.disp = "DAT10014" Then
            If cliente_selezionato = "GALVANO" Then
                Device.name_dev.Text = "7401"
            ElseIf cliente_selezionato = "SOLTEZO" Or cliente_selezionato = "LANROZA" Then
                Device.name_dev.Text = "A014"
            End If
        End If
        address_comando = 1
        Device.wrt_name.PerformClick()
        delay(200)
        If errore_collaudo_comm = True Then MsgBox("Errore di comunicazione con il dispositivo in test", MsgBoxStyle.Critical)
    End Sub

End Class
