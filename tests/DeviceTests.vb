''' <summary>
''' The Device form as Form1 opens it: poll and continuous read, and the writes of its buttons,
''' each checked in the stand-in module's registers and coils (unit 1).
''' </summary>
Public Class DeviceTests

    ''' <summary>
    ''' Clears the module's first registers and coils, opens the model in English and polls it, so
    ''' that the module's answer makes it the write address.
    ''' </summary>
    Private Sub Apri(ByVal identificatore As Integer, Optional ByVal tcp As Boolean = True, Optional ByVal reg_0A As Integer = 0)
        Slave.WriteRegs(1, 0, Enumerable.Repeat(0, 64).ToArray())
        Slave.WriteRegs(1, &HA, reg_0A)
        Slave.WriteCoils(1, 0, Enumerable.Repeat(False, 64).ToArray())
        ' The messages checked are the English ones: File > Language switches back when another test chose Italian.
        Ui(Sub()
               If Forms.Form1.Visible And Not Modbus.Module1.lingua_e Then
                   Forms.Form1.LanguageToolStripMenuItem.PerformClick()
                   Forms.Introduzione.engl.PerformClick()
               End If
           End Sub)
        OpenModel(identificatore, tcp)
        Ui(Sub()
               Forms.Device.true_add.Text = "1"
               Forms.Device.button_single_poll.PerformClick()
           End Sub)
    End Sub

    Private Function Bit(ByVal start As Integer, ByVal count As Integer) As String
        Return String.Concat(Slave.ReadCoils(1, start, count).Select(Function(b) If(b, "1", "0")))
    End Function

    <Fact>
    Public Sub Lettura_singola_e_continua()
        For Each tcp In {True, False}
            Apri(4, tcp)
            Dim durante As String = Nothing
            Dim letto = False
            ' A timer, run by the loop's DoEvents, clears the query shown, then sees a new poll and presses Stop.
            Ui(Sub()
                   Dim d = Forms.Device
                   Dim t As New Timer With {.Interval = 1200}
                   AddHandler t.Tick, Sub()
                                          If durante Is Nothing Then
                                              durante = d.Button_continuos.Text
                                              Forms.Form1.Txt_query.Text = ""
                                          Else
                                              t.Stop()
                                              letto = Forms.Form1.Txt_query.Text.Contains("01 04 00 00")
                                              d.Button_continuos.PerformClick()
                                          End If
                                      End Sub
                   t.Start()
                   d.Button_continuos.PerformClick()
               End Sub)
            Assert.Equal("Stop", durante)
            Assert.True(letto)
            Assert.Equal("Continuos Read", UiGet(Function() Forms.Device.Button_continuos.Text))
            Assert.True(UiGet(Function() Forms.Device.button_single_poll.Enabled))
        Next

        ' After transaction ID 65535 the TCP requests start again from 1.
        Apri(4)
        Assert.Empty(Ui(Sub()
                            Modbus.Module1.numero_messaggi_tcp = 65535
                            Forms.Device.button_single_poll.PerformClick()
                        End Sub))
        Assert.Equal("1", UiGet(Function() Forms.Form1.Text_num_mess_tcp.Text))
    End Sub

    <Fact>
    Public Sub Scritture_di_configurazione()
        Apri(21)
        Dim messaggi = Ui(Sub()
                              Dim d = Forms.Device
                              d.addr_device.Text = "5" : d.wrt_add.PerformClick()
                              d.baud_rate_dev.SelectedIndex = 4 : d.modality_dev.SelectedIndex = 1 : d.Parity_dev.SelectedIndex = 2 : d.wrt_comm.PerformClick()
                              d.name_dev.Text = "AB12" : d.wrt_name.PerformClick()
                              d.fw_ver_dev.Text = "D123" : d.wrt_ID_frmw.PerformClick()
                              d.wdt_timer_dev.Text = "10" : d.wrt_wdt.PerformClick()
                              d.delay_dev.Text = "20" : d.wrt_del.PerformClick()
                              d.Cmb_inputtype0.SelectedIndex = 4 : d.Set_uguale.PerformClick() : d.wrt_input.PerformClick()
                          End Sub)
        Assert.Empty(messaggi)
        ' Firmware "D123" and name "AB12" (each pair swapped); comm 38400 (5) + RTU (0x40) + parity 2 (0x10).
        Assert.Equal({&H4431, &H3233, &H4241, &H3231, &H55, 5, 20, 10}, Slave.ReadRegs(1, 1, 8))
        ' Index 4 is type code 8 on all four channels.
        Assert.Equal({&H8888, 0}, Slave.ReadRegs(1, &HA, 2))
    End Sub

    <Fact>
    Public Sub Indirizzo_fuori_campo_rifiutato()
        Apri(4)
        Dim messaggi = Ui(Sub()
                              Forms.Device.addr_device.Text = "300"
                              Forms.Device.wrt_add.PerformClick()
                          End Sub)
        Assert.Equal({"Error: address must be from 1 up to 247"}, messaggi)
        Assert.Equal(0, Slave.ReadRegs(1, 6, 1)(0))

        ' A continuous read of a DAT3011 at 250 ends after the one message; Stop then puts the buttons back.
        Apri(0)
        messaggi = Ui(Sub()
                          Forms.Device.true_add.Text = "250"
                          Forms.Device.Button_continuos.PerformClick()
                      End Sub, 20)
        Assert.Equal({"Error: address must be from 1 up to 247"}, messaggi)
        Ui(Sub() Forms.Device.Button_continuos.PerformClick())
    End Sub

    <Fact>
    Public Sub Flag_e_uscite_digitali()
        Apri(35)
        Ui(Sub()
               Dim d = Forms.Device
               Clicca(d.PUP_EV_p) : Clicca(d.WDT_EV_p) : Clicca(d.WDT_EN_p)
               For n = 0 To 15
                   CType(d.Controls.Find("B_dig_out" & n, True)(0), Button).PerformClick()
               Next
           End Sub)
        ' DAT3116: watchdog enable, event and power-up at 0x20-0x22, outputs 8-15 at 0x10-0x17 and 0-7 at 0x18-0x1F.
        Assert.Equal("1111111111111111111", Bit(&H10, 19))
        ' Out alarm 1, checked, turns the alarm coil 0x23 on.
        Ui(Sub() Clicca(Forms.Device.out_alarm))
        Assert.Equal("1", Bit(&H23, 1))
        Ui(Sub() Clicca(Forms.Device.PUP_EV_p))
        Assert.Equal("110", Bit(&H20, 3))
    End Sub

    <Fact>
    Public Sub Uscite_analogiche_sincronismo_accensione_sicurezza()
        Apri(13)
        Dim messaggi = Ui(Sub()
                              Dim d = Forms.Device
                              For n = 0 To 7
                                  d.Controls.Find("Misura_" & n, True)(0).Text = (n + 1).ToString()
                                  CType(d.Controls.Find("wrt_out" & n, True)(0), Button).PerformClick()
                              Next
                              For n = 0 To 7
                                  d.Controls.Find("Sync_" & n, True)(0).Text = (n + 11).ToString()
                              Next
                              d.sync_B.PerformClick()
                              d.pup_value.Text = "0F" : d.safe_value.Text = "A0" : d.wrt_pup.PerformClick()
                              d.Misura_0.Text = "25" : d.wrt_out0.PerformClick()
                          End Sub)
        Assert.Equal({"Error channel0 : the value must be included between 0 and 20000"}, messaggi)
        ' DAT3028 keeps the even channels first: outputs from 0x0E, sync values from 0x16.
        Assert.Equal({1000, 3000, 5000, 7000, 2000, 4000, 6000, 8000, 11000, 13000, 15000, 17000, 12000, 14000, 16000, 18000}, Slave.ReadRegs(1, &HE, 16))
        Assert.Equal(&HFA0, Slave.ReadRegs(1, &HB, 1)(0))

        Apri(18)
        Ui(Sub()
               Dim d = Forms.Device
               d.Cmb_inputtype1.SelectedIndex = 1 : d.Sync_1.Text = "2" : d.pup_3024iso_1.PerformClick()
               d.Cmb_inputtype1.SelectedIndex = 1 : d.Safe_1_3024iso.Text = "3" : d.pup_safe_3024iso_1.PerformClick()
           End Sub)
        ' Channel 1 of type index 1: power-up at 0x1F, safe at 0x2F.
        Assert.Equal(2000, Slave.ReadRegs(1, &H1F, 1)(0))
        Assert.Equal(3000, Slave.ReadRegs(1, &H2F, 1)(0))
    End Sub

    <Fact>
    Public Sub Syncr_invia_all_indirizzo_FF()
        Apri(0)
        Dim messaggi = Ui(Sub()
                              Forms.Form1.Txt_query.Text = ""
                              Forms.Device.syncro.PerformClick()
                          End Sub)
        Assert.DoesNotContain("Error: address must be from 1 up to 247", messaggi)
        ' Unit 0xFF, function 6, register 0, value 0; over TCP each query is added to the box.
        Assert.Contains("FF 06 00 00 00 00", UiGet(Function() Forms.Form1.Txt_query.Text).ToUpper())
        ' Over RTU no module answers 0xFF; the time-out must not leave 255 as the address to poll.
        Apri(0, False)
        messaggi = Ui(Sub() Forms.Device.syncro.PerformClick())
        Assert.DoesNotContain("Error: address must be from 1 up to 247", messaggi)
        Assert.Equal("1", UiGet(Function() Forms.Device.true_add.Text))
    End Sub

    <Fact>
    Public Sub Contatori_ed_encoder()
        Apri(14)
        Slave.WriteRegs(1, &HE, 1, 2, 3, 4, 5, 6, 7, 8)
        Ui(Sub()
               Dim d = Forms.Device
               For Each c In {d.A_res_c0, d.A_res_c4, d.Enc0, d.Enc3, d.Enc4, d.Enc7}
                   Clicca(c)
               Next
               d.Reset_counter.PerformClick()
           End Sub)
        ' Auto-reset of counters 0 and 4 at coils 3 and 7, encoders 0, 3, 4, 7 at coils 8-15.
        Assert.Equal("1000110011001", Bit(3, 13))
        Assert.Equal(New Integer(7) {}, Slave.ReadRegs(1, &HE, 8))
        ' DAT3130 clears the rising latches at coils 8-11 and the falling ones at 4-7.
        Ui(Sub() Forms.Device.Pulisci_risel.PerformClick())
        Assert.Equal("1000100001001", Bit(3, 13))
        Ui(Sub() Forms.Device.Pulisci_fall_l.PerformClick())
        Assert.Equal("1000000001001", Bit(3, 13))
    End Sub

    <Fact>
    Public Sub Cjc_abilitazione_e_offset_canali()
        ' DAT2016 with type code 1 on channel 0 (×100) and 3 on channel 1 (×10).
        Apri(41, True, &H301)
        Ui(Sub()
               Dim d = Forms.Device
               d.offset_cjc.Text = "1.5" : d.wrt_offcjc.PerformClick()
               d.offset_cjc_ch1.Text = "-0.3" : d.wrt_offcjc_ch1.PerformClick()
               Clicca(d.chk_comp_cjc) : Clicca(d.chk_comp_cjc_ch1)
               d.ch_en.Text = "2.5" : d.wrt_ch_en.PerformClick()
               d.in_off_ch1.Text = "-1.5" : d.wrt_off_ch1.PerformClick()
           End Sub)
        Assert.Equal({15, 65533}, Slave.ReadRegs(1, &HC, 2))
        Assert.Equal("11", Bit(&HB, 2))
        Assert.Equal({250, 65521}, Slave.ReadRegs(1, &H12, 2))
        Assert.Equal("Int", UiGet(Function() Forms.Device.Label73.Text))
    End Sub

    <Fact>
    Public Sub Soglie_DAT3025()
        Apri(40)
        Dim messaggi = Ui(Sub()
                              Dim d = Forms.Device
                              d.txt_set.Text = "1000" : d.btn_w_int_soglie.PerformClick()
                              d.txt_ril.Text = "500" : d.btn_w_rel_soglie.PerformClick()
                              d.txt_dels.Text = "1.5" : d.btn_w_del_soglie.PerformClick()
                              Clicca(d.chk_abil_soglie) : Clicca(d.btn_max)
                              d.btn_pup_3025.PerformClick() : d.btn_safe_3025.PerformClick()
                              d.cmb_sel_vecc_3025.SelectedIndex = 1 : d.btn_scrivi_vexc.PerformClick()
                              d.txt_dels.Text = "0.1" : d.btn_w_del_soglie.PerformClick()
                          End Sub)
        Assert.Equal({"Error: the minimum value for delay is 0.2 seconds. The writing will be aborted"}, messaggi)
        Assert.Equal({1000, 500, 1500}, Slave.ReadRegs(1, &HF, 3))
        ' Thresholds enable, max, power-up and safe at 0x38-0x3B; excitation at 0x0B.
        Assert.Equal("1111", Bit(&H38, 4))
        Assert.Equal("1", Bit(&HB, 1))
    End Sub

End Class
