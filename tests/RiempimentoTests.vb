''' <summary>
''' Device.riempimento_campi: a single poll shows the module's registers in the Device form, one
''' test per model family, and a reply that is not the poll's leaves the fields as they were.
''' </summary>
Public Class RiempimentoTests

    ''' <summary>Opens the model over TCP, sets the stand-in's registers from 0 and clicks Read data.</summary>
    Private Sub Leggi(ByVal modello As Integer, ByVal ParamArray registri() As Integer)
        OpenModel(modello, True)
        Slave.WriteRegs(1, 0, registri)
        Ui(Sub()
               Forms.Device.true_add.Text = "1"
               Forms.Device.button_single_poll.PerformClick()
           End Sub)
    End Sub

    Private Function Testo(ByVal nome As String) As String
        Return UiGet(Function() Forms.Device.Controls.Find(nome, True)(0).Text)
    End Function

    Private Function Indice(ByVal nome As String) As Integer
        Return UiGet(Function() CType(Forms.Device.Controls.Find(nome, True)(0), ComboBox).SelectedIndex)
    End Function

    Private Function Acceso(ByVal nome As String) As Boolean
        Return UiGet(Function() CType(Forms.Device.Controls.Find(nome, True)(0), RadioButton).Checked)
    End Function

    Private Function Colore(ByVal nome As String) As System.Drawing.Color
        Return UiGet(Function() Forms.Device.Controls.Find(nome, True)(0).BackColor)
    End Function

    ''' <summary>Registers 0-8 common to every model: firmware D102, name ABCD, comm byte, address 7, delay 20, watchdog 10.</summary>
    Private ReadOnly comuni() As Integer = {0, &H4431, &H3032, &H4241, &H4443, &H55, 7, 20, 10}

    <Fact>
    Public Sub Ingressi_a_nibble_DAT10016()
        ' Types ch0..3 = codes 1, 2, 9, 8; CJC offset -0.50; measures; CJC measure.
        Leggi(21, comuni.Concat({0, &H8921, 0, 65486, 0, 1234, 65436, 253, 0, 2512}).ToArray())
        Assert.Equal("D102", Testo("fw_ver_dev"))
        Assert.Equal("ABCD", Testo("name_dev"))
        Assert.Equal({"7", "20", "10"}, {Testo("addr_device"), Testo("delay_dev"), Testo("wdt_timer_dev")})
        ' 0x55: baud code 5 (index 4), RTU, parity index 2 of the stop-bit list this firmware gets.
        Assert.Equal({4, 1, 2}, {Indice("baud_rate_dev"), Indice("modality_dev"), Indice("Parity_dev")})
        Assert.Equal("Even 1 stop bit", Testo("Parity_dev"))
        Assert.Equal({1, 2, 5, 4}, {Indice("Cmb_inputtype0"), Indice("Cmb_inputtype1"), Indice("Cmb_inputtype2"), Indice("Cmb_inputtype3")})
        Assert.Equal({(12.34).ToString("0.00"), (-1.0).ToString("0.00"), (25.3).ToString("0.0"), (0.0).ToString("0.0")},
                     {Testo("Misura_0"), Testo("Misura_1"), Testo("Misura_2"), Testo("Misura_3")})
        Assert.Equal((-0.5).ToString("0.00"), Testo("offset_cjc"))
        Assert.Equal((25.12).ToString("0.00"), Testo("val_cjc"))
        Assert.Equal(1, UiGet(Function() Modbus.Module1.address_comando))
        Assert.Equal(4, UiGet(Function() Modbus.Module1.lfw))
    End Sub

    <Fact>
    Public Sub Ingresso_singolo_DAT3016()
        ' Type code 14 (index 4), CJC offset 1.50, measure -20.0, CJC measure 22.00.
        Leggi(4, comuni.Concat({0, 14, 0, 150, 0, 65336, 2200}).ToArray())
        Assert.Equal(4, Indice("Cmb_inputtype0"))
        Assert.Equal((-20.0).ToString("0.0"), Testo("Misura_0"))
        Assert.Equal((1.5).ToString("0.00"), Testo("offset_cjc"))
        Assert.Equal((22.0).ToString("0.00"), Testo("val_cjc"))
    End Sub

    <Fact>
    Public Sub Ingresso_con_soglie_DAT3010()
        ' Type code 6 (index 5, ×1000): safe -0.500, max 1.000, CJC offset 1.50, sync 0.001-0.004, measure.
        Dim r(25) As Integer
        comuni.CopyTo(r, 0)
        r(13) = 30 : r(14) = 65036 : r(15) = 1000 : r(16) = 150 : r(17) = 6 : r(19) = 2000
        r(20) = 1 : r(21) = 2 : r(22) = 3 : r(23) = 4 : r(24) = 4321
        Leggi(37, r)
        Assert.Equal(5, Indice("Cmb_inputtype0"))
        Assert.Equal("30", Testo("wdt_timer_dev"))
        Assert.Equal({(-0.5).ToString("0.000"), (1.0).ToString("0.000"), (2.0).ToString("0.000"), (0.004).ToString("0.000")},
                     {Testo("txt_safe_3011_0"), Testo("Sync_4"), Testo("Sync_5"), Testo("Sync_3")})
        Assert.Equal((4.321).ToString("0.000"), Testo("Misura_0"))
    End Sub

    <Fact>
    Public Sub IO_e_contatori_DAT3011_e_scrittura_di_un_flag()
        OpenModel(0, True)
        ' Status block of leggi_in_3011 from 1203: frequencies, 32-bit counters, types (ch1 3, ch0 4), then
        ' from 1220 (0x04C4) power-up and safe, read from the same reply bytes as over serial.
        Slave.WriteRegs(1, 1203, 0, 50, 60, 70, 0, 5, 0, 6, 0, 7, 0, 0, 0, &H304, 1, 2, 3, 2000, 65036, 3000, 4000)
        Dim r(33) As Integer
        ' Register 8: inputs 0 and 2, falling latch 0, rising latch 1; outputs 0 and 2; flags power-up and watchdog event.
        r(8) = &HD02 : r(9) = &H500 : r(10) = &H600 : r(12) = 9 : r(14) = 1234 : r(15) = 100
        r(18) = &H5519 : r(32) = 7000 : r(33) = 8000
        Slave.WriteRegs(1, 0, r)
        Ui(Sub()
               Forms.Device.true_add.Text = "1"
               Forms.Device.button_single_poll.PerformClick()
           End Sub)
        Assert.Equal({4, 2}, {Indice("Cmb_inputtype0"), Indice("Cmb_inputtype1")})
        Assert.Equal({(123.4).ToString("0.0"), (0.1).ToString("0.000"), (7.0).ToString("0.000")}, {Testo("Misura_0"), Testo("Misura_1"), Testo("Misura_4")})
        Assert.Equal({"5", "6", "7", "50", "60", "70"}, {Testo("counter0"), Testo("counter1"), Testo("counter2"), Testo("freq0"), Testo("freq1"), Testo("freq2")})
        Assert.Equal({(2.0).ToString("0.000"), (-0.5).ToString("0.000"), (3.0).ToString("0.000")}, {Testo("Sync_4"), Testo("Sync_5"), Testo("txt_safe_3011_0")})
        Assert.Equal({"25", "9"}, {Testo("delay_dev"), Testo("wdt_timer_dev")})
        Assert.Equal({System.Drawing.Color.Red, System.Drawing.Color.Red, System.Drawing.Color.Gray}, {Colore("PUP_EV_p"), Colore("WDT_EV_p"), Colore("WDT_EN_p")})
        Assert.Equal({System.Drawing.Color.Red, System.Drawing.Color.Gray, System.Drawing.Color.Red}, {Colore("B_dig_out0"), Colore("B_dig_out1"), Colore("B_dig_out2")})
        ' Each indicator keeps its own state although they share a container.
        Assert.Equal({True, False, True, True, True}, {Acceso("Dig_In0"), Acceso("Dig_In1"), Acceso("Dig_In2"), Acceso("Dig_InRL1"), Acceso("Dig_InFL0")})

        ' The power-up flag written off from the state read is read back off.
        Ui(Sub() Clicca(Forms.Device.PUP_EV_p))
        Assert.Equal(&H200, Slave.ReadRegs(1, 10, 1)(0))
        Assert.Equal({System.Drawing.Color.Gray, System.Drawing.Color.Red}, {Colore("PUP_EV_p"), Colore("WDT_EV_p")})
    End Sub

    <Fact>
    Public Sub Uscite_DAT3024ISO_scrittura_e_rilettura()
        ' Channel 1 as 0-10 V; outputs, power-up and safe by each channel's type.
        Dim r(49) As Integer
        comuni.CopyTo(r, 0)
        r(13) = 2 : r(15) = 5000 : r(&H16) = 12000 : r(&H17) = 4000 : r(&H1F) = 2500 : r(&H26) = 4000 : r(&H2F) = 1000
        Leggi(18, r)
        Assert.Equal({0, 1}, {Indice("Cmb_inputtype0"), Indice("Cmb_inputtype1")})
        Assert.Equal((5.0).ToString("0.000"), Testo("Misura_1"))
        Assert.Equal({(12.0).ToString("0.000"), (2.5).ToString("0.000"), (4.0).ToString("0.000"), (1.0).ToString("0.000")},
                     {Testo("Sync_0"), Testo("Sync_1"), Testo("Safe_0_3024iso"), Testo("Safe_1_3024iso")})

        Ui(Sub()
               Forms.Device.Misura_0.Text = (1.5).ToString()
               Forms.Device.wrt_out0.PerformClick()
           End Sub)
        Assert.Equal(1500, Slave.ReadRegs(1, 14, 1)(0))
        Assert.Equal((1.5).ToString("0.000"), Testo("Misura_0"))
    End Sub

    <Fact>
    Public Sub Termocoppie_DAT2016()
        ' Types ch1 9 / ch0 3, degrees ch1 °F, CJC offsets, measures, CJC measures, input offsets.
        Leggi(41, comuni.Concat({0, &H903, &H100, 65531, 12, 1234, 65535, 215, 220, 25, 65526}).ToArray())
        Assert.Equal({2, 5, 0, 1}, {Indice("Cmb_inputtype0"), Indice("Cmb_inputtype1"), Indice("cmb_sel_grado"), Indice("cmb_sel_grado_ch1")})
        Assert.Equal({(123.4).ToString("0.0"), (-0.1).ToString("0.0")}, {Testo("Misura_0"), Testo("Misura_1")})
        Assert.Equal({(-0.5).ToString("0.0"), (1.2).ToString("0.0"), (21.5).ToString("0.0"), (22.0).ToString("0.0")},
                     {Testo("offset_cjc"), Testo("offset_cjc_ch1"), Testo("val_cjc"), Testo("val_cjc_ch1")})
        Assert.Equal({(2.5).ToString("0.0"), (-1.0).ToString("0.0")}, {Testo("ch_en"), Testo("in_off_ch1")})
        Assert.Equal({3, 9}, UiGet(Function() {CInt(Modbus.Module1.tipo(0)), CInt(Modbus.Module1.tipo(1))}))
    End Sub

    <Fact>
    Public Sub Soglie_DAT3025()
        Dim r(25) As Integer
        comuni.CopyTo(r, 0)
        r(10) = 2 : r(15) = 1000 : r(16) = 900 : r(17) = 1500 : r(19) = 65534 : r(20) = 5 : r(21) = 65535 : r(24) = 321
        Leggi(40, r)
        Assert.Equal(1, Indice("Cmb_inputtype0"))
        Assert.Equal({"1000", "900", (1.5).ToString("0.000")}, {Testo("txt_set"), Testo("txt_ril"), Testo("txt_dels")})
        Assert.Equal({"-1", "5", "-2", "321"}, {Testo("Sync_0"), Testo("Sync_1"), Testo("offset_cjc"), Testo("Misura_0")})
    End Sub

    <Fact>
    Public Sub Digitali_DAT10188()
        ' Inputs 0, 2, 5, 7; outputs 0-3; power-up 12 and safe AB; latches rise 0, fall 1.
        Leggi(28, {0, &H4431, &H3032, 0, 0, &H55, 7, 20, 0, &HA5, &HF, &H12AB, 40, &H102})
        Assert.Equal({True, False, True, True, False}, {Acceso("Dig_In0"), Acceso("Dig_In1"), Acceso("Dig_In2"), Acceso("Dig_In7"), Acceso("Dig_In6")})
        Assert.Equal({System.Drawing.Color.Red, System.Drawing.Color.Red, System.Drawing.Color.Gray}, {Colore("B_dig_out0"), Colore("B_dig_out3"), Colore("B_dig_out4")})
        Assert.Equal({"12", "AB", "40"}, {Testo("pup_value"), Testo("safe_value"), Testo("wdt_timer_dev")})
        Assert.Equal({True, False, True}, {Acceso("Dig_InRL0"), Acceso("Dig_InFL0"), Acceso("Dig_InFL1")})
    End Sub

    <Fact>
    Public Sub Una_risposta_di_eccezione_lascia_i_campi()
        Leggi(4, comuni.Concat({0, 14, 0, 0, 0, 111, 0}).ToArray())
        Assert.Equal((11.1).ToString("0.0"), Testo("Misura_0"))
        ' A poll of 0 registers gets the stand-in's exception reply (illegal data value).
        Slave.WriteRegs(1, 14, 999)
        Ui(Sub()
               Modbus.Module1.dispositivo.reg_tot = 0
               Forms.Device.button_single_poll.PerformClick()
               Modbus.Module1.dispositivo.reg_tot = 16
           End Sub)
        Assert.Contains("Illegal data value", UiGet(Function() Forms.Form1.Txt_response.Text))
        Assert.Equal((11.1).ToString("0.0"), Testo("Misura_0"))
    End Sub

End Class
