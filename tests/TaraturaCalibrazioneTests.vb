Imports System.Threading.Tasks

''' <summary>
''' Taratura's calibration jobs against the stand-in module (slave 1): zero/span commands and their
''' echo, the automatic calibration and Riprendi, its handlers, Prog_comm_par, the EEPROM buttons,
''' and Device's DAT3014 bench.
''' </summary>
Public Class TaraturaCalibrazioneTests

    ''' <summary>Opens the model, reads the module at address 1 and opens Taratura from Device's Taratura button.</summary>
    Private Sub ApriTaratura(ByVal modello As Integer, ByVal tcp As Boolean)
        ' modello picks the module model, and tcp picks TCP when True or the serial line when
        ' False, which decides whether the echoes in the log carry a CRC.
        OpenModel(modello, tcp)
        Ui(Sub()
               ' Address 1 is the slave that Slave.ReadRegs and Slave.WriteRegs use in the
               ' assertions.
               Forms.Device.true_add.Text = "1"
               Forms.Device.button_single_poll.PerformClick()
               Forms.Device.Enable_tar.PerformClick()
           End Sub)
    End Sub

    ''' <summary>
    ''' Taratura writes each command, its response and the outcome to Tara_log, and the assertions
    ''' match against that text.
    ''' </summary>
    Private Function Log() As String
        Return UiGet(Function() Forms.Taratura.Tara_log.Text)
    End Function

    ''' <summary>The module's name from registers 3 and 4, two characters each, low byte first.</summary>
    Private Function Nome() As String
        Dim r = Slave.ReadRegs(1, 3, 2)
        ' Each register holds two characters, the low byte first: a register value of 513 gives
        ' ChrW(1) and then ChrW(2).
        Return ChrW(r(0) Mod 256) & ChrW(r(0) \ 256) & ChrW(r(1) Mod 256) & ChrW(r(1) \ 256)
    End Function

    ''' <summary>What the Calys stand-in keeps under chiave (its control port, 6008).</summary>
    Private Function Calys(ByVal chiave As String) As String
        ' Opens a new connection for each query, and Using closes it after the one reply line.
        Using c As New Net.Sockets.TcpClient("127.0.0.1", 6008)
            Dim s = c.GetStream()
            Dim dati = Text.Encoding.ASCII.GetBytes("GET " & chiave & vbLf)
            s.Write(dati, 0, dati.Length)
            Return New IO.StreamReader(s).ReadLine()
        End Using
    End Function

    ''' <summary>
    ''' Ticks only the given channels, with zero 0 and span 100 and limit 60, and clears the
    ''' procedure options that need instruments or the operator.
    ''' </summary>
    Private Sub PreparaStart(ByVal ParamArray canali() As Integer)
        Ui(Sub()
               Dim t = Forms.Taratura
               ' Button9 clears every channel tick first, so only the channels in canali end up
               ' ticked.
               t.Button9.PerformClick()
               For Each c In canali
                   ' With searchAllChildren True, Find also reaches controls nested in containers;
                   ' indexing (0) throws if no control has that name.
                   CType(t.Controls.Find("Check_canale_" & c, True)(0), CheckBox).Checked = True
                   t.Controls.Find("val_tz_" & c, True)(0).Text = "0"
                   t.Controls.Find("val_ts_" & c, True)(0).Text = "100"
               Next
               ' The readings are checked against this limit: in the Start test, 50 is within 60
               ' of 0, 50 and 100, but 1000 is not.
               t.Txt_lim_err.Text = "60"
               For Each chk In {t.chk_contr_consumi, t.chk_ver_firm, t.Test_out_init, t.chk_mult_tar_man, t.Check_cjc, t.chk_prog_fin, t.chk_spegni}
                   chk.Checked = False
               Next
           End Sub)
    End Sub

    <Fact>
    Public Sub Zero_e_Span_scrivono_il_comando_del_canale_e_riportano_l_eco()
        ApriTaratura(4, False)
        Ui(Sub() Forms.Taratura.Zero2.PerformClick())
        ' Zero2 leaves 2 in register 0, and Span5 below leaves 13.
        Assert.Equal(2, Slave.ReadRegs(1, 0, 1)(0))
        Dim messaggi = Ui(Sub() Forms.Taratura.Span5.PerformClick())
        Assert.Empty(messaggi)
        Assert.Equal(13, Slave.ReadRegs(1, 0, 1)(0))
        ' The module is on the serial line here, so each frame ends in two CRC bytes; ".." matches
        ' them whatever their value. 00 0D is the 13 written to register 0.
        Assert.Matches("Comando 13: 01 06 00 00 00 0D .. .., risposta: 01 06 00 00 00 0D .. .. corretta", Log())
    End Sub

    <Fact>
    Public Sub Copia_valori_taratura_scrive_il_comando_16()
        ' Over TCP: the echo has no CRC.
        ApriTaratura(4, True)
        ' Register 0 is cleared first, so the 16 read back can only come from the button.
        Slave.WriteRegs(1, 0, 0)
        Dim messaggi = Ui(Sub() Forms.Taratura.Copia_valori_taratura.PerformClick())
        Assert.Empty(messaggi)
        Assert.Equal(16, Slave.ReadRegs(1, 0, 1)(0))
        ' Over TCP nothing follows the value in the echo, so a plain substring and the " corretta"
        ' ending are enough.
        Assert.Contains("Comando 16: 01 06 00 00 00 10", Log())
        Assert.EndsWith(" corretta", Log().TrimEnd())
    End Sub

    <Fact>
    Public Sub Start_tara_i_canali_scelti_e_mostra_l_esito_per_canale()
        ApriTaratura(4, True)
        ' Channel 0 reads 50 (within 60 of 0, 50 and 100), channel 1 reads 1000 (outside).
        Slave.WriteRegs(1, 14, 50, 1000)
        PreparaStart(0, 1)
        Ui(Sub()
               ' The decimal value typed here must reach the Calys unchanged, as "100.1 mV".
               Forms.Taratura.val_ts_1.Text = "100.1"
               Forms.Taratura.scelta_calys1200.Checked = True
               Forms.Taratura.cmb_com_calys.SelectedItem = "COM8"
               ' Type index 0 is the mV range on the Calys, as the Calys test shows with "100MV".
               Forms.Taratura.sel_cal.SelectedIndex = 0
               Forms.Taratura.avvia_taratura.PerformClick()
           End Sub)
        ' Calibration and copy commands reached the module; the calibrator ended on channel 1's span,
        ' checked with the value as typed.
        Assert.Equal(16, Slave.ReadRegs(1, 0, 1)(0))
        Assert.Equal("100.1 mV", Calys("SOUR:VOLT"))
        Assert.Equal(Drawing.Color.LawnGreen, UiGet(Function() Forms.Taratura.ch_lo0.BackColor))
        Assert.Equal(Drawing.Color.Red, UiGet(Function() Forms.Taratura.ch_lo1.BackColor))
        Assert.Equal({"50", "50", "50", "1000"}, UiGet(Function() {Forms.Taratura.cont_min_0.Text, Forms.Taratura.cont_mez_0.Text, Forms.Taratura.cont_max_0.Text, Forms.Taratura.cont_max_1.Text}))
        Assert.Contains("Canale 1 NON tarato", Log())
        Assert.EndsWith(" s", UiGet(Function() Forms.Taratura.Txt_tempo.Text))
    End Sub

    <Fact>
    Public Sub Start_DAT3019_usa_i_preset_di_R_low_per_canale()
        ApriTaratura(10, True)
        PreparaStart(1)
        Ui(Sub()
               Forms.Taratura.chk_misure.Checked = False
               Forms.Taratura.chk_rh_3019.Checked = False
               Forms.Taratura.chk_rl_3019.Checked = True
               ' Each preset goes up by the offset: 100.68 and 500.68 are the presets 100.18 and
               ' 500.18 plus 0.5.
               Forms.Taratura.offset_UpDownlow.Value = 0.5D
               Forms.Taratura.avvia_taratura.PerformClick()
           End Sub)
        ' Channel 1's defaults for the Calys (default_dati_3019.xml) plus the offset, type ResL.
        Assert.Equal({"100.68", "500.68"}, UiGet(Function() {Forms.Taratura.val_tz_1.Text, Forms.Taratura.val_ts_1.Text}))
        ' Channel 1's input type on Device is set to index 1.
        Assert.Equal(1, UiGet(Function() Forms.Device.Cmb_inputtype1.SelectedIndex))
    End Sub

    <Fact>
    Public Sub Riprendi_fa_proseguire_la_taratura_fuori_da_INIT()
        ApriTaratura(4, True)
        PreparaStart(2)
        Ui(Sub()
               Forms.Taratura.chk_misure.Checked = False
               ' With Test_out_init ticked, the run logs "Rimuovere INIT" and then waits for
               ' Riprendi.
               Forms.Taratura.Test_out_init.Checked = True
           End Sub)
        ' The click runs on another task because it blocks until Riprendi; meanwhile the test
        ' thread polls the log and clicks Riprendi itself.
        Dim avvio = Task.Run(Function() Ui(Sub() Forms.Taratura.avvia_taratura.PerformClick()))
        ' The test fails after 60 s instead of hanging if the prompt never appears.
        Dim limite = Now.AddSeconds(60)
        Do Until Log().Contains("Rimuovere INIT")
            Assert.True(Now < limite, "no wait for Riprendi")
            Threading.Thread.Sleep(200)
        Loop
        ' After a further 500 ms the job must still be running, which shows that it really waits
        ' and does not only log the prompt.
        Threading.Thread.Sleep(500)
        Assert.False(avvio.IsCompleted)
        Ui(Sub() Forms.Taratura.b_riprendi.PerformClick())
        ' Wait with a timeout returns instead of throwing, so the IsCompleted check that follows
        ' is what fails a run that never finishes.
        avvio.Wait(TimeSpan.FromSeconds(60))
        Assert.True(avvio.IsCompleted)
        Assert.Contains("Fine taratura", Log())
    End Sub

    <Fact>
    Public Sub Seleziona_e_deseleziona_tutto_i_canali()
        ApriTaratura(4, True)
        ' Evaluated again on each call, this counts how many of Check_canale_0 to Check_canale_7
        ' are ticked.
        Dim spuntati = Function() UiGet(Function() Enumerable.Range(0, 8).Count(Function(c) CType(Forms.Taratura.Controls.Find("Check_canale_" & c, True)(0), CheckBox).Checked))
        Ui(Sub()
               ' Channel 3 is ticked first, so that deselect-all has something to clear.
               Forms.Taratura.Check_canale_3.Checked = True
               Forms.Taratura.Button9.PerformClick()
           End Sub)
        Assert.Equal(0, spuntati())
        Ui(Sub() Forms.Taratura.Button8.PerformClick())
        Assert.Equal(8, spuntati())
    End Sub

    <Fact>
    Public Sub Cliente_e_Set_nome_pezzo_scrivono_il_nome_del_cliente()
        ApriTaratura(1, True)
        Ui(Sub()
               Forms.Taratura.selezione_cliente.SelectedItem = "GALVANO"
               Forms.Taratura.set_nome_pezzo_3000.PerformClick()
           End Sub)
        ' Choosing the customer is stored in Module1, and Set nome pezzo then writes that
        ' customer's name into registers 3 and 4.
        Assert.Equal("GALVANO", UiGet(Function() Modbus.Module1.cliente_selezionato))
        Assert.Equal("RTD1", Nome())
    End Sub

    <Fact>
    Public Sub Set_Stringa_scrive_il_nome_di_programmazione()
        ApriTaratura(4, True)
        Ui(Sub() Forms.Taratura.set_stringa_prog.PerformClick())
        Assert.Equal("<:-)", Nome())
    End Sub

    <Fact>
    Public Sub Prog_comm_par_scrive_indirizzo_tipo_e_comunicazione_e_li_rilegge()
        ' DAT3014 was missing from the type list: the type write threw after the address write.
        ApriTaratura(1, False)
        Dim messaggi = Ui(Sub()
                              ' The Prog_comm_par form is opened from Taratura, and its address is
                              ' edited before b_edit writes the new settings.
                              Forms.Taratura.b_prog_comm_par.PerformClick()
                              Forms.Prog_comm_par.txt_add.Text = "5"
                              Forms.Prog_comm_par.b_edit.PerformClick()
                          End Sub)
        Assert.Empty(messaggi)
        ' Address 5, type index 0 = code 0x17, 38400 RTU 8 bits no parity = 0x4D.
        Assert.Equal({5, &H17, &H4D}, {Slave.ReadRegs(1, 6, 1)(0), Slave.ReadRegs(1, 10, 1)(0), Slave.ReadRegs(1, 5, 1)(0)})
        ' Device shows the new address, which proves the settings were read back after the write.
        Assert.Equal("5", UiGet(Function() Forms.Device.addr_device.Text))
        ' The form is closed, so later tests do not find it still open.
        Ui(Sub() Forms.Prog_comm_par.Close())
    End Sub

    <Fact>
    Public Sub Eeprom_scrive_e_rilegge_un_valore()
        ApriTaratura(4, False)
        Ui(Sub()
               Forms.Taratura.txt_reg_ee.Text = "3"
               ' The value is formatted in the current culture, so it has the decimal separator
               ' the form expects when it parses the text.
               Forms.Taratura.txt_val_ee.Text = (12.5).ToString()
               Forms.Taratura.btn_scrivi_ee.PerformClick()
               ' The stored value and the text box are zeroed before the read, so the 12.5
               ' asserted below can only come from the EEPROM read.
               Modbus.Module1.controllo_flt_3025 = 0
               Forms.Taratura.txt_val_ee.Text = "0"
               Forms.Taratura.btn_leggi_ee.PerformClick()
           End Sub)
        Assert.Equal(12.5F, UiGet(Function() Modbus.Module1.controllo_flt_3025))
        Assert.Equal((12.5F).ToString(), UiGet(Function() Forms.Taratura.txt_val_ee.Text))
    End Sub

    <Fact>
    Public Sub Banco_DAT3014_tara_e_programma_il_modulo()
        OpenModel(1, True)
        Slave.WriteRegs(1, 0, 0)
        ' The bench blocks on the customer-choice form, so it runs on another task while this
        ' thread waits for that form and answers it.
        Dim banco = Task.Run(Function() Ui(Sub() Forms.Device.bt_tar_3014.PerformClick(), 180))
        Dim limite = Now.AddSeconds(30)
        ' Polls until the customer-choice form shows, failing after 30 s.
        Do Until UiGet(Function() Forms.Sel_cliente_3014.Visible)
            Assert.True(Now < limite, "customer choice not shown")
            Threading.Thread.Sleep(200)
        Loop
        Ui(Sub()
               Forms.Sel_cliente_3014.selezione_cliente_3014.SelectedItem = "GALVANO"
               Forms.Sel_cliente_3014.Button1.PerformClick()
           End Sub)
        ' Result waits for the bench to finish and returns the messages it showed.
        Dim messaggi = banco.Result
        Assert.Contains("Taratura completata", messaggi)
        ' Last calibration command: span of DAT3014 (30); then address 1 and the customer's name.
        Assert.Equal({30, 1}, {Slave.ReadRegs(1, 0, 1)(0), Slave.ReadRegs(1, 6, 1)(0)})
        Assert.Equal("RTD1", Nome())
    End Sub

End Class
