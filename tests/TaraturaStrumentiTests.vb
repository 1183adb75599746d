Imports System.Net.Sockets

''' <summary>
''' Taratura's instrument jobs against the instrument stand-ins (stubs/start.sh): Test_cal and
''' Misura_temp per calibrator (Microcal 200 COM5, Additel 221A COM6, Calys 1200 COM8), Test_switch
''' (COM9), Test_mul (COM3), Accendi/Spegni pezzo (COM4), the MSC group (COM7), Leggi, and the ramp
''' form opened by Set Test Rampa.
''' </summary>
Public Class TaraturaStrumentiTests

    Const MULTIMETRO As Integer = 6003, ALIMENTATORE As Integer = 6004, MICROCAL As Integer = 6005
    Const ADDITEL As Integer = 6006, MSC As Integer = 6007, CALYS As Integer = 6008, SWITCHBOX As Integer = 6009

    ''' <summary>Sends one line to a stand-in's control port and returns its reply line.</summary>
    Private Function Controllo(ByVal porta As Integer, ByVal riga As String) As String
        Using c As New TcpClient("127.0.0.1", porta)
            Dim s = c.GetStream()
            s.ReadTimeout = 3000
            Dim dati = Text.Encoding.ASCII.GetBytes(riga & vbLf)
            s.Write(dati, 0, dati.Length)
            Dim risposta As New Text.StringBuilder
            Do
                Dim b = s.ReadByte()
                ' The reply ends at the end of the stream or at a line feed, which is not kept;
                ' each byte becomes one character.
                If b < 0 OrElse b = 10 Then Return risposta.ToString()
                risposta.Append(ChrW(b))
            Loop
        End Using
    End Function

    Private Function Stato(ByVal porta As Integer, ByVal chiave As String) As String
        Return Controllo(porta, "GET " & chiave)
    End Function

    ''' <summary>Opens Taratura from Device (module on COM1 when rtu) and clears the calibrator choice.</summary>
    Private Sub ApriTaratura(Optional ByVal rtu As Boolean = False)
        ' By default the module is reached over TCP; rtu True opens it on the serial line instead.
        OpenModel(4, Not rtu)
        Ui(Sub()
               Forms.Device.true_add.Text = "1"
               Forms.Device.Enable_tar.PerformClick()
               ' All three calibrator boxes are unticked, so only the box that a test ticks is in
               ' use.
               Forms.Taratura.scelta_mcal200.Checked = False
               Forms.Taratura.scelta_calys1200.Checked = False
               Forms.Taratura.scelta_additel.Checked = False
           End Sub)
    End Sub

    ''' <summary>Test_cal with the calibrator box scelta on port com, input type tipo and value valore.</summary>
    Private Function TestCal(ByVal scelta As Func(Of CheckBox), ByVal porte As Func(Of ComboBox), ByVal com As String, ByVal tipo As Integer, ByVal valore As String) As List(Of String)
        ' The box, the port, the type and the value are set before Button4, which starts Test_cal.
        ' The result is the list of messages shown.
        Return Ui(Sub()
                      scelta().Checked = True
                      porte().SelectedItem = com
                      Forms.Taratura.sel_cal.SelectedIndex = tipo
                      Forms.Taratura.misura_calibratore.Text = valore
                      Forms.Taratura.Button4.PerformClick()
                  End Sub)
    End Function

    Private Function MisuraTemp() As String
        ' Button5 takes the temperature reading; it must show no message, and the reading is then
        ' taken from MisuraCJC_cal.
        Assert.Empty(Ui(Sub() Forms.Taratura.Button5.PerformClick()))
        Return UiGet(Function() Forms.Taratura.MisuraCJC_cal.Text)
    End Function

    <Fact>
    Public Sub Microcal_imposta_tipo_e_valore_e_legge_la_temperatura()
        ApriTaratura()
        ' Type 5 (J) scales by 10: 23.5 is sent as 235.
        Assert.Empty(TestCal(Function() Forms.Taratura.scelta_mcal200, Function() Forms.Taratura.cmb_com_mcal, "COM5", 5, "-23.5"))
        Assert.Equal("9,15,0,64", Stato(MICROCAL, "tipo"))
        ' -23.5 × 10 = -235.
        Assert.Equal("-235", Stato(MICROCAL, "valore"))
        ' Type 1 scales by 10000: 0.57 comes to 5699.99... in Double and is sent as 5700.
        Assert.Empty(TestCal(Function() Forms.Taratura.scelta_mcal200, Function() Forms.Taratura.cmb_com_mcal, "COM5", 1, "0.57"))
        ' Truncating 5699.99... would give 5699, so the expected 5700 shows that the value is
        ' rounded.
        Assert.Equal("5700", Stato(MICROCAL, "valore"))
        Controllo(MICROCAL, "SET tamb 21.37")
        ' The expected text goes through Single and the current culture, like the reading that the
        ' form shows.
        Assert.Equal((21.37F).ToString() & " °C", MisuraTemp())
    End Sub

    <Fact>
    Public Sub Calys_imposta_tipo_e_valore_e_legge_la_giunzione()
        ApriTaratura()
        Assert.Empty(TestCal(Function() Forms.Taratura.scelta_calys1200, Function() Forms.Taratura.cmb_com_calys, "COM8", 0, "250"))
        ' Type 0 selects the 100 mV range and sends the value in mV; the calibrator is then back
        ' in local mode.
        Assert.Equal({"100MV", "250 mV", "LOC"}, {Stato(CALYS, "SOUR:VOLT:RANG"), Stato(CALYS, "SOUR:VOLT"), Stato(CALYS, "remoto")})
        ' 400 ohm is past the 400 ohm range, whatever range the value before chose.
        For Each valore In {"399", "400"}
            Assert.Empty(TestCal(Function() Forms.Taratura.scelta_calys1200, Function() Forms.Taratura.cmb_com_calys, "COM8", 3, valore))
        Next
        Assert.Equal("4000OHM,1mA", Stato(CALYS, "SOUR:RES:RANG"))
        Controllo(CALYS, "SET rjun 22.80")
        ' The Calys reading is shown as the text received, with no unit, unlike the Microcal's "
        ' °C" reading.
        Assert.Equal("22.80", MisuraTemp())
    End Sub

    <Fact>
    Public Sub Misura_temp_senza_Test_cal_su_Microcal_e_Calys_in_alternanza()
        ApriTaratura()
        ' Both ambient values are set before any reading, so each calibrator's answer can be told
        ' apart.
        Controllo(MICROCAL, "SET tamb 19.25")
        Controllo(CALYS, "SET rjun 21.50")
        ' The Calys first on COM3, where the multimeter never answers: one time-out, and the port is closed.
        Dim messaggi = Ui(Sub()
                              Forms.Taratura.scelta_calys1200.Checked = True
                              Forms.Taratura.cmb_com_calys.SelectedItem = "COM3"
                              Forms.Taratura.Button5.PerformClick()
                          End Sub)
        ' A port with no calibrator on it gives exactly one communication error message.
        Assert.Equal("Errore di comunicazione calibratore", Assert.Single(messaggi))
        Ui(Sub()
               Forms.Taratura.cmb_com_mcal.SelectedItem = "COM5"
               Forms.Taratura.cmb_com_calys.SelectedItem = "COM8"
           End Sub)
        ' Each reading sets its calibrator's port and closes it, whichever was read before.
        For Each su_microcal In {False, True, False, True}
            Ui(Sub() Forms.Taratura.scelta_mcal200.Checked = su_microcal)
            Assert.Equal(If(su_microcal, (19.25F).ToString() & " °C", "21.50"), MisuraTemp())
        Next
    End Sub

    <Fact>
    Public Sub Additel_imposta_tipo_e_valore_e_misura_la_tc_K()
        ApriTaratura()
        Assert.Empty(TestCal(Function() Forms.Taratura.scelta_additel, Function() Forms.Taratura.cmb_com_additel, "COM6", 2, "12"))
        ' Type 2 sets the source to SCUR:0:0, and the value is sent as typed.
        Assert.Equal({"SCUR:0:0", "12"}, {Stato(ADDITEL, "sorgente"), Stato(ADDITEL, "valore")})
        Controllo(ADDITEL, "SET misura V")
        Controllo(ADDITEL, "SET tamb 24.5")
        ' Not in TC K yet: the first reading switches the measurement, the second reads it.
        Assert.Equal("0 °C", MisuraTemp())
        Assert.Equal("TC:K", Stato(ADDITEL, "misura"))
        Assert.Equal((24.5F).ToString() & " °C", MisuraTemp())
    End Sub

    <Fact>
    Public Sub Porta_calibratore_non_scelta_o_che_non_si_apre_da_il_messaggio_del_programma()
        ApriTaratura()
        Dim messaggi = Ui(Sub()
                              Forms.Taratura.scelta_calys1200.Checked = True
                              ' With no port selected, the message shown is the runtime's
                              ' null-reference text.
                              Forms.Taratura.cmb_com_calys.SelectedIndex = -1
                              Forms.Taratura.Button4.PerformClick()
                          End Sub)
        Assert.Contains("not set to an instance of an object", Assert.Single(messaggi))
        Ui(Sub() Forms.Taratura.scelta_calys1200.Checked = False)
        messaggi = TestCal(Function() Forms.Taratura.scelta_additel, Function() Forms.Taratura.cmb_com_additel, "COM77", 1, "1")
        Assert.Equal("Errore di comunicazione calibratore", Assert.Single(messaggi))
    End Sub

    <Fact>
    Public Sub Test_switch_chiude_e_apre_tutti_i_canali()
        ApriTaratura()
        ' The expected list is 101 to 120 and then 201 to 220, 40 channels in all,
        ' comma-separated.
        Dim tutti = String.Join(",", Enumerable.Range(101, 20).Concat(Enumerable.Range(201, 20)))
        Assert.Empty(Ui(Sub()
                            ' Index 1 closes every channel; index 0 opens them all again, which
                            ' leaves the closed list empty.
                            Forms.Taratura.select_chan.SelectedIndex = 1
                            Forms.Taratura.Button2.PerformClick()
                        End Sub))
        Assert.Equal(tutti, Stato(SWITCHBOX, "chiusi"))
        Ui(Sub()
               Forms.Taratura.select_chan.SelectedIndex = 0
               Forms.Taratura.Button2.PerformClick()
           End Sub)
        Assert.Equal("", Stato(SWITCHBOX, "chiusi"))
    End Sub

    <Fact>
    Public Sub Test_mul_legge_il_multimetro_nella_funzione_scelta()
        ApriTaratura()
        Controllo(MULTIMETRO, "SET CURR 0.0125")
        Assert.Empty(Ui(Sub()
                            Forms.Taratura.tipo_out.SelectedItem = "CURR"
                            Forms.Taratura.Button10.PerformClick()
                        End Sub))
        Assert.Equal({"REM", "CURR"}, {Stato(MULTIMETRO, "remoto"), Stato(MULTIMETRO, "funzione")})
        ' The expected text is 0.0125 × 1000 = 12.5, taken to Single and divided by 1000, then
        ' formatted in the current culture.
        Assert.Equal((CSng(0.0125 * 1000) / 1000).ToString(), UiGet(Function() Forms.Taratura.TextBox1.Text))
    End Sub

    <Fact>
    Public Sub Accendi_e_Spegni_pezzo_comandano_l_alimentatore()
        ApriTaratura()
        ' Button11 turns the output on at 24.00 V and 0.40 A; Button12 turns it off.
        Assert.Empty(Ui(Sub() Forms.Taratura.Button11.PerformClick()))
        Assert.Equal({"ON", "24.00", "0.40"}, {Stato(ALIMENTATORE, "uscita"), Stato(ALIMENTATORE, "tensione"), Stato(ALIMENTATORE, "corrente")})
        Assert.Empty(Ui(Sub() Forms.Taratura.Button12.PerformClick()))
        Assert.Equal("OFF", Stato(ALIMENTATORE, "uscita"))
    End Sub

    <Fact>
    Public Sub MSC_porta_tipo_valore_e_calcolo_mV_V()
        ApriTaratura()
        ' With no MSC port selected, opening gives only this message and nothing else.
        Assert.Equal({"Selezionare porta COM per calibratore MSC"}, Ui(Sub()
                                                                          Forms.Taratura.cmb_com_MSC.SelectedIndex = -1
                                                                          Forms.Taratura.Apri_COM_MSC.PerformClick()
                                                                      End Sub))
        Assert.Empty(Ui(Sub()
                            Forms.Taratura.cmb_com_MSC.SelectedItem = "COM7"
                            Forms.Taratura.Apri_COM_MSC.PerformClick()
                            Forms.Taratura.txt_inp_MSC.SelectedIndex = 2
                            Forms.Taratura.Set_MSC.PerformClick()
                        End Sub))
        Assert.Equal({"SOUR:FUNC 2", "FUNC 2"}, UiGet(Function() {Forms.Taratura.Txt_query_MSC.Text, Forms.Taratura.txt_response_MSC.Text}))
        Assert.True(UiGet(Function() Forms.Taratura.txt_sens_MSC.Visible))
        Ui(Sub()
               Forms.Taratura.Apri_COM_MSC.PerformClick()
               Forms.Taratura.txt_sens_MSC.Text = (1.5).ToString()
               Forms.Taratura.Set_valore_MSC.PerformClick()
               Forms.Taratura.txt_mis.Text = "10"
               Forms.Taratura.txt_vexc.Text = "4"
               ' The calculation divides the measure by the excitation: 10 and 4 give 2.5, shown
               ' with three decimals.
               Forms.Taratura.btn_calcolo.PerformClick()
           End Sub)
        Assert.Equal("1.5", Stato(MSC, "valore_2"))
        Assert.Equal("VAL 2,1.5", UiGet(Function() Forms.Taratura.txt_response_MSC.Text))
        Assert.Equal((2.5).ToString("0.000"), UiGet(Function() Forms.Taratura.txt_val_calc.Text))
        Ui(Sub() Forms.Taratura.Chiudi_COM_MSC.PerformClick())
        ' Closing the port closes the serial object and enables the open button again.
        Assert.Equal({False, True}, UiGet(Function() {Forms.Taratura.Seriale_MSC.IsOpen, Forms.Taratura.Apri_COM_MSC.Enabled}))
    End Sub

    <Fact>
    Public Sub Leggi_interroga_il_modulo()
        ApriTaratura()
        ' DAT3016: type code 14 in register 10, measure in tenths in register 14.
        Slave.WriteRegs(1, 10, 14, 0, 0, 0, 123)
        Ui(Sub() Forms.Taratura.Button7.PerformClick())
        ' 123 tenths is 12.3, formatted with one decimal in the current culture.
        Assert.Equal((12.3).ToString("0.0"), UiGet(Function() Forms.Device.Misura_0.Text))
    End Sub

    <Fact>
    Public Sub Set_Test_Rampa_apre_la_rampa_e_la_rampa_ciclica_sul_Calys()
        ApriTaratura()
        Ui(Sub() Forms.Taratura.set_rampa.PerformClick())
        ' The ramp form lists 17 sensors and starts on "8 TC J".
        Assert.Equal({"17", "8 TC J"}, UiGet(Function() {Forms.Form_rampa_calys1200.Combo_sens.Items.Count.ToString(), Forms.Form_rampa_calys1200.Combo_sens.Text}))
        Assert.Empty(Ui(Sub()
                            Forms.Form_rampa_calys1200.Txt_inizio.Text = "5"
                            Forms.Form_rampa_calys1200.txt_fine.Text = "50"
                            Forms.Form_rampa_calys1200.Txt_durata.Text = "20"
                            Forms.Form_rampa_calys1200.Button1.PerformClick()
                        End Sub))
        ' Button1 sends the J type, the low value 5, the high value 50 and the time 20, then
        ' starts the ramp upwards.
        Assert.Equal({"J", "5", "50", "20", "UP"}, {Stato(CALYS, "SOUR:TC:TYPE"), Stato(CALYS, "RAMP:LOW"), Stato(CALYS, "RAMP:HIGH"), Stato(CALYS, "RAMP:TIME"), Stato(CALYS, "RAMP:PLAY")})
        Assert.Empty(Ui(Sub()
                            Forms.Form_rampa_calys1200.numero_cicli.Text = "3"
                            Forms.Form_rampa_calys1200.Button5.PerformClick()
                        End Sub))
        ' Button5 starts the cyclic ramp with the cycle count: repeat 3, then play UP, 3.
        Assert.Equal({"3", "UP, 3"}, {Stato(CALYS, "CRAMP:REPeat"), Stato(CALYS, "CRAMP:PLAY")})
        Ui(Sub() Forms.Form_rampa_calys1200.Close())
    End Sub

    <Fact>
    Public Sub Rampa_valore_singolo_imposta_il_Calys_e_controlla_il_modulo()
        ApriTaratura(True)
        ' Register 17 answers the start value, channel 0 (type 14, register 14 in tenths) the end value.
        Slave.WriteRegs(1, 10, 14, 0, 0, 0, 250, 0, 0, 7)
        Ui(Sub() Forms.Taratura.set_rampa.PerformClick())
        Assert.Empty(Ui(Sub()
                            Forms.Form_rampa_calys1200.Txt_inizio.Text = "7"
                            Forms.Form_rampa_calys1200.txt_fine.Text = "25"
                            Forms.Form_rampa_calys1200.txt_toll.Text = "1"
                            Forms.Form_rampa_calys1200.Txt_ripetizione.Text = "0"
                            Forms.Form_rampa_calys1200.txt_n_misure.Text = "0"
                            ' Button6 runs the single-value check with tolerance 1, no repetitions
                            ' and no extra readings.
                            Forms.Form_rampa_calys1200.Button6.PerformClick()
                        End Sub))
        Assert.Equal("25 CEL", Stato(CALYS, "SOUR:TC"))
        Assert.Equal(Drawing.Color.LawnGreen, UiGet(Function() Forms.Form_rampa_calys1200.Txt_misura.BackColor))
        Ui(Sub() Forms.Form_rampa_calys1200.Close())
    End Sub

    <Fact>
    Public Sub Rampa_controllo_misura_si_ferma_in_rosso_se_la_lettura_non_cambia()
        ApriTaratura(True)
        ' Register 16 is the one read while Cb_canale is left as the form opens, since channel 7
        ' reads register 23.
        Slave.WriteRegs(1, 16, 300)
        Ui(Sub() Forms.Taratura.set_rampa.PerformClick())
        Assert.Empty(Ui(Sub()
                            Forms.Form_rampa_calys1200.Txt_inizio.Text = "0"
                            Forms.Form_rampa_calys1200.txt_fine.Text = "1"
                            ' From 0 to 1 in steps of 1 gives two set points, each one read once,
                            ' hence two lines.
                            Forms.Form_rampa_calys1200.txt_step.Text = "1"
                            Forms.Form_rampa_calys1200.ritardo_misura.Text = "0"
                            Forms.Form_rampa_calys1200.Btcontrollo_misura.PerformClick()
                        End Sub))
        Assert.Equal("1 CEL", Stato(CALYS, "SOUR:TC"))
        ' Both readings are the same 300, so the check stops on red after the set point 1 CEL.
        Assert.Equal("300" & vbCrLf & "300" & vbCrLf, UiGet(Function() Forms.Form_rampa_calys1200.Txt_misura.Text))
        Assert.Equal(Drawing.Color.Red, UiGet(Function() Forms.Form_rampa_calys1200.Txt_misura.BackColor))
        ' Channel 7 is register 23.
        Slave.WriteRegs(1, 23, 400)
        Assert.Empty(Ui(Sub()
                            Forms.Form_rampa_calys1200.Cb_canale.SelectedIndex = 7
                            Forms.Form_rampa_calys1200.Btcontrollo_misura.PerformClick()
                        End Sub))
        ' After switching to channel 7, both readings come from register 23.
        Assert.Equal("400" & vbCrLf & "400" & vbCrLf, UiGet(Function() Forms.Form_rampa_calys1200.Txt_misura.Text))
        Ui(Sub() Forms.Form_rampa_calys1200.Close())
    End Sub

End Class
