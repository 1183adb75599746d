Partial Class Taratura
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mai nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Taratura))
        Me.Tarat_man = New System.Windows.Forms.GroupBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.chk_rh_3019 = New System.Windows.Forms.CheckBox()
        Me.chk_rl_3019 = New System.Windows.Forms.CheckBox()
        Me.btn_leggi_ee = New System.Windows.Forms.Button()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txt_reg_ee = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txt_val_ee = New System.Windows.Forms.TextBox()
        Me.btn_scrivi_ee = New System.Windows.Forms.Button()
        Me.b_prog_comm_par = New System.Windows.Forms.Button()
        Me.opt8in = New System.Windows.Forms.RadioButton()
        Me.opt4in = New System.Windows.Forms.RadioButton()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.chk_spegni = New System.Windows.Forms.CheckBox()
        Me.chk_ver_firm = New System.Windows.Forms.CheckBox()
        Me.Txt_val_max_cons = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.offset_UpDownhi = New System.Windows.Forms.NumericUpDown()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.offset_UpDownlow = New System.Windows.Forms.NumericUpDown()
        Me.Txt_val_aux3 = New System.Windows.Forms.TextBox()
        Me.Txt_val_aux2 = New System.Windows.Forms.TextBox()
        Me.Txt_val_aux1 = New System.Windows.Forms.TextBox()
        Me.Txt_val_aux0 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Chk_tar_vers_sing_ch = New System.Windows.Forms.CheckBox()
        Me.Chk_tar_vers_prog = New System.Windows.Forms.CheckBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Chk_copia_taratura = New System.Windows.Forms.CheckBox()
        Me.Test_out_init = New System.Windows.Forms.CheckBox()
        Me.chk_misure = New System.Windows.Forms.CheckBox()
        Me.chk_prog_fin = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.pres_cal_rhi1000 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.pres_cal_rhi2000 = New System.Windows.Forms.TextBox()
        Me.pres_cal_rlow100 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.pres_cal_rlow500 = New System.Windows.Forms.TextBox()
        Me.Copia_valori_taratura = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Txt_perc_consumo = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Txt_tempo = New System.Windows.Forms.TextBox()
        Me.Label_umis = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Txt_lim_err = New System.Windows.Forms.TextBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.b_riprendi = New System.Windows.Forms.Button()
        Me.ch_hi7 = New System.Windows.Forms.RadioButton()
        Me.ch_int7 = New System.Windows.Forms.RadioButton()
        Me.ch_lo7 = New System.Windows.Forms.RadioButton()
        Me.ch_hi6 = New System.Windows.Forms.RadioButton()
        Me.ch_int6 = New System.Windows.Forms.RadioButton()
        Me.ch_lo6 = New System.Windows.Forms.RadioButton()
        Me.ch_hi5 = New System.Windows.Forms.RadioButton()
        Me.ch_int5 = New System.Windows.Forms.RadioButton()
        Me.ch_lo5 = New System.Windows.Forms.RadioButton()
        Me.ch_hi4 = New System.Windows.Forms.RadioButton()
        Me.ch_int4 = New System.Windows.Forms.RadioButton()
        Me.ch_lo4 = New System.Windows.Forms.RadioButton()
        Me.ch_hi3 = New System.Windows.Forms.RadioButton()
        Me.ch_int3 = New System.Windows.Forms.RadioButton()
        Me.ch_lo3 = New System.Windows.Forms.RadioButton()
        Me.ch_hi2 = New System.Windows.Forms.RadioButton()
        Me.ch_int2 = New System.Windows.Forms.RadioButton()
        Me.ch_lo2 = New System.Windows.Forms.RadioButton()
        Me.ch_hi1 = New System.Windows.Forms.RadioButton()
        Me.ch_int1 = New System.Windows.Forms.RadioButton()
        Me.ch_lo1 = New System.Windows.Forms.RadioButton()
        Me.ch_hi0 = New System.Windows.Forms.RadioButton()
        Me.ch_int0 = New System.Windows.Forms.RadioButton()
        Me.ch_lo0 = New System.Windows.Forms.RadioButton()
        Me.valore_cjc = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Misura_tamb = New System.Windows.Forms.TextBox()
        Me.Check_cjc = New System.Windows.Forms.CheckBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Check_canale_7 = New System.Windows.Forms.CheckBox()
        Me.Check_canale_6 = New System.Windows.Forms.CheckBox()
        Me.Check_canale_5 = New System.Windows.Forms.CheckBox()
        Me.Check_canale_4 = New System.Windows.Forms.CheckBox()
        Me.Check_canale_3 = New System.Windows.Forms.CheckBox()
        Me.Check_canale_2 = New System.Windows.Forms.CheckBox()
        Me.Check_canale_1 = New System.Windows.Forms.CheckBox()
        Me.Check_canale_0 = New System.Windows.Forms.CheckBox()
        Me.eti_cons_max = New System.Windows.Forms.Label()
        Me.eti_cons_24 = New System.Windows.Forms.Label()
        Me.eti_cons_min = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Txt_cons_max = New System.Windows.Forms.TextBox()
        Me.Txt_cons_24 = New System.Windows.Forms.TextBox()
        Me.Txt_cons_min = New System.Windows.Forms.TextBox()
        Me.chk_contr_consumi = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cont_max_7 = New System.Windows.Forms.TextBox()
        Me.cont_mez_7 = New System.Windows.Forms.TextBox()
        Me.cont_min_7 = New System.Windows.Forms.TextBox()
        Me.cont_max_6 = New System.Windows.Forms.TextBox()
        Me.cont_mez_6 = New System.Windows.Forms.TextBox()
        Me.cont_min_6 = New System.Windows.Forms.TextBox()
        Me.cont_max_5 = New System.Windows.Forms.TextBox()
        Me.cont_mez_5 = New System.Windows.Forms.TextBox()
        Me.cont_min_5 = New System.Windows.Forms.TextBox()
        Me.cont_max_4 = New System.Windows.Forms.TextBox()
        Me.cont_mez_4 = New System.Windows.Forms.TextBox()
        Me.cont_min_4 = New System.Windows.Forms.TextBox()
        Me.cont_max_3 = New System.Windows.Forms.TextBox()
        Me.cont_mez_3 = New System.Windows.Forms.TextBox()
        Me.cont_min_3 = New System.Windows.Forms.TextBox()
        Me.cont_max_2 = New System.Windows.Forms.TextBox()
        Me.cont_mez_2 = New System.Windows.Forms.TextBox()
        Me.cont_min_2 = New System.Windows.Forms.TextBox()
        Me.cont_max_1 = New System.Windows.Forms.TextBox()
        Me.cont_mez_1 = New System.Windows.Forms.TextBox()
        Me.cont_min_1 = New System.Windows.Forms.TextBox()
        Me.cont_max_0 = New System.Windows.Forms.TextBox()
        Me.cont_mez_0 = New System.Windows.Forms.TextBox()
        Me.cont_min_0 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chk_mult_tar_man = New System.Windows.Forms.CheckBox()
        Me.avvia_taratura = New System.Windows.Forms.Button()
        Me.tipo_out_tarman = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.val_ts_7 = New System.Windows.Forms.TextBox()
        Me.val_ts_6 = New System.Windows.Forms.TextBox()
        Me.val_ts_5 = New System.Windows.Forms.TextBox()
        Me.val_ts_4 = New System.Windows.Forms.TextBox()
        Me.val_ts_3 = New System.Windows.Forms.TextBox()
        Me.val_ts_2 = New System.Windows.Forms.TextBox()
        Me.val_ts_1 = New System.Windows.Forms.TextBox()
        Me.val_ts_0 = New System.Windows.Forms.TextBox()
        Me.val_tz_7 = New System.Windows.Forms.TextBox()
        Me.val_tz_6 = New System.Windows.Forms.TextBox()
        Me.val_tz_5 = New System.Windows.Forms.TextBox()
        Me.val_tz_4 = New System.Windows.Forms.TextBox()
        Me.val_tz_3 = New System.Windows.Forms.TextBox()
        Me.val_tz_2 = New System.Windows.Forms.TextBox()
        Me.val_tz_1 = New System.Windows.Forms.TextBox()
        Me.val_tz_0 = New System.Windows.Forms.TextBox()
        Me.Span7 = New System.Windows.Forms.Button()
        Me.Span6 = New System.Windows.Forms.Button()
        Me.Span5 = New System.Windows.Forms.Button()
        Me.Span4 = New System.Windows.Forms.Button()
        Me.Span3 = New System.Windows.Forms.Button()
        Me.Span2 = New System.Windows.Forms.Button()
        Me.Span1 = New System.Windows.Forms.Button()
        Me.Span0 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Zero7 = New System.Windows.Forms.Button()
        Me.Zero6 = New System.Windows.Forms.Button()
        Me.Zero5 = New System.Windows.Forms.Button()
        Me.Zero4 = New System.Windows.Forms.Button()
        Me.Zero3 = New System.Windows.Forms.Button()
        Me.Zero2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Zero1 = New System.Windows.Forms.Button()
        Me.Zero0 = New System.Windows.Forms.Button()
        Me.Sel_taratura = New System.Windows.Forms.ComboBox()
        Me.ver_strum = New System.Windows.Forms.GroupBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.misura_val_alim = New System.Windows.Forms.TextBox()
        Me.v_alim = New System.Windows.Forms.TextBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.MisuraCJC_cal = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.misura_calibratore = New System.Windows.Forms.TextBox()
        Me.sel_cal = New System.Windows.Forms.ComboBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.select_chan = New System.Windows.Forms.ComboBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.tipo_out = New System.Windows.Forms.ComboBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Seriale_multimetro = New System.IO.Ports.SerialPort(Me.components)
        Me.Seriale_switch = New System.IO.Ports.SerialPort(Me.components)
        Me.Seriale_calibratore = New System.IO.Ports.SerialPort(Me.components)
        Me.Serialealimentatore = New System.IO.Ports.SerialPort(Me.components)
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Tara_log = New System.Windows.Forms.TextBox()
        Me.scelta_calys1200 = New System.Windows.Forms.CheckBox()
        Me.scelta_mcal200 = New System.Windows.Forms.CheckBox()
        Me.selezione_cliente = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.set_stringa_prog = New System.Windows.Forms.Button()
        Me.set_nome_pezzo_3000 = New System.Windows.Forms.Button()
        Me.set_rampa = New System.Windows.Forms.Button()
        Me.cmb_com_mcal = New System.Windows.Forms.ComboBox()
        Me.cmb_com_calys = New System.Windows.Forms.ComboBox()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Group_MSC = New System.Windows.Forms.GroupBox()
        Me.txt_val_calc = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txt_vexc = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txt_mis = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.btn_calcolo = New System.Windows.Forms.Button()
        Me.Set_valore_MSC = New System.Windows.Forms.Button()
        Me.Chiudi_COM_MSC = New System.Windows.Forms.Button()
        Me.Apri_COM_MSC = New System.Windows.Forms.Button()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.cmb_com_MSC = New System.Windows.Forms.ComboBox()
        Me.Set_MSC = New System.Windows.Forms.Button()
        Me.txt_sens_MSC = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txt_inp_MSC = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Seriale_MSC = New System.IO.Ports.SerialPort(Me.components)
        Me.Txt_query_MSC = New System.Windows.Forms.TextBox()
        Me.txt_response_MSC = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Seriale_additel = New System.IO.Ports.SerialPort(Me.components)
        Me.cmb_com_additel = New System.Windows.Forms.ComboBox()
        Me.scelta_additel = New System.Windows.Forms.CheckBox()
        Me.Tarat_man.SuspendLayout()
        CType(Me.offset_UpDownhi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.offset_UpDownlow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ver_strum.SuspendLayout()
        Me.Group_MSC.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tarat_man
        '
        Me.Tarat_man.Controls.Add(Me.Label38)
        Me.Tarat_man.Controls.Add(Me.chk_rh_3019)
        Me.Tarat_man.Controls.Add(Me.chk_rl_3019)
        Me.Tarat_man.Controls.Add(Me.btn_leggi_ee)
        Me.Tarat_man.Controls.Add(Me.Label41)
        Me.Tarat_man.Controls.Add(Me.txt_reg_ee)
        Me.Tarat_man.Controls.Add(Me.Label40)
        Me.Tarat_man.Controls.Add(Me.txt_val_ee)
        Me.Tarat_man.Controls.Add(Me.btn_scrivi_ee)
        Me.Tarat_man.Controls.Add(Me.b_prog_comm_par)
        Me.Tarat_man.Controls.Add(Me.opt8in)
        Me.Tarat_man.Controls.Add(Me.opt4in)
        Me.Tarat_man.Controls.Add(Me.Label35)
        Me.Tarat_man.Controls.Add(Me.chk_spegni)
        Me.Tarat_man.Controls.Add(Me.chk_ver_firm)
        Me.Tarat_man.Controls.Add(Me.Txt_val_max_cons)
        Me.Tarat_man.Controls.Add(Me.Label34)
        Me.Tarat_man.Controls.Add(Me.Label33)
        Me.Tarat_man.Controls.Add(Me.offset_UpDownhi)
        Me.Tarat_man.Controls.Add(Me.Label32)
        Me.Tarat_man.Controls.Add(Me.offset_UpDownlow)
        Me.Tarat_man.Controls.Add(Me.Txt_val_aux3)
        Me.Tarat_man.Controls.Add(Me.Txt_val_aux2)
        Me.Tarat_man.Controls.Add(Me.Txt_val_aux1)
        Me.Tarat_man.Controls.Add(Me.Txt_val_aux0)
        Me.Tarat_man.Controls.Add(Me.Label31)
        Me.Tarat_man.Controls.Add(Me.Chk_tar_vers_sing_ch)
        Me.Tarat_man.Controls.Add(Me.Chk_tar_vers_prog)
        Me.Tarat_man.Controls.Add(Me.Label29)
        Me.Tarat_man.Controls.Add(Me.Label28)
        Me.Tarat_man.Controls.Add(Me.Label27)
        Me.Tarat_man.Controls.Add(Me.Label26)
        Me.Tarat_man.Controls.Add(Me.Label25)
        Me.Tarat_man.Controls.Add(Me.Chk_copia_taratura)
        Me.Tarat_man.Controls.Add(Me.Test_out_init)
        Me.Tarat_man.Controls.Add(Me.chk_misure)
        Me.Tarat_man.Controls.Add(Me.chk_prog_fin)
        Me.Tarat_man.Controls.Add(Me.Label24)
        Me.Tarat_man.Controls.Add(Me.Label23)
        Me.Tarat_man.Controls.Add(Me.Label22)
        Me.Tarat_man.Controls.Add(Me.Label21)
        Me.Tarat_man.Controls.Add(Me.pres_cal_rhi1000)
        Me.Tarat_man.Controls.Add(Me.Label20)
        Me.Tarat_man.Controls.Add(Me.pres_cal_rhi2000)
        Me.Tarat_man.Controls.Add(Me.pres_cal_rlow100)
        Me.Tarat_man.Controls.Add(Me.Label19)
        Me.Tarat_man.Controls.Add(Me.pres_cal_rlow500)
        Me.Tarat_man.Controls.Add(Me.Copia_valori_taratura)
        Me.Tarat_man.Controls.Add(Me.Label16)
        Me.Tarat_man.Controls.Add(Me.Label18)
        Me.Tarat_man.Controls.Add(Me.Txt_perc_consumo)
        Me.Tarat_man.Controls.Add(Me.Label17)
        Me.Tarat_man.Controls.Add(Me.Txt_tempo)
        Me.Tarat_man.Controls.Add(Me.Label_umis)
        Me.Tarat_man.Controls.Add(Me.Label15)
        Me.Tarat_man.Controls.Add(Me.Txt_lim_err)
        Me.Tarat_man.Controls.Add(Me.Button9)
        Me.Tarat_man.Controls.Add(Me.b_riprendi)
        Me.Tarat_man.Controls.Add(Me.ch_hi7)
        Me.Tarat_man.Controls.Add(Me.ch_int7)
        Me.Tarat_man.Controls.Add(Me.ch_lo7)
        Me.Tarat_man.Controls.Add(Me.ch_hi6)
        Me.Tarat_man.Controls.Add(Me.ch_int6)
        Me.Tarat_man.Controls.Add(Me.ch_lo6)
        Me.Tarat_man.Controls.Add(Me.ch_hi5)
        Me.Tarat_man.Controls.Add(Me.ch_int5)
        Me.Tarat_man.Controls.Add(Me.ch_lo5)
        Me.Tarat_man.Controls.Add(Me.ch_hi4)
        Me.Tarat_man.Controls.Add(Me.ch_int4)
        Me.Tarat_man.Controls.Add(Me.ch_lo4)
        Me.Tarat_man.Controls.Add(Me.ch_hi3)
        Me.Tarat_man.Controls.Add(Me.ch_int3)
        Me.Tarat_man.Controls.Add(Me.ch_lo3)
        Me.Tarat_man.Controls.Add(Me.ch_hi2)
        Me.Tarat_man.Controls.Add(Me.ch_int2)
        Me.Tarat_man.Controls.Add(Me.ch_lo2)
        Me.Tarat_man.Controls.Add(Me.ch_hi1)
        Me.Tarat_man.Controls.Add(Me.ch_int1)
        Me.Tarat_man.Controls.Add(Me.ch_lo1)
        Me.Tarat_man.Controls.Add(Me.ch_hi0)
        Me.Tarat_man.Controls.Add(Me.ch_int0)
        Me.Tarat_man.Controls.Add(Me.ch_lo0)
        Me.Tarat_man.Controls.Add(Me.valore_cjc)
        Me.Tarat_man.Controls.Add(Me.Label14)
        Me.Tarat_man.Controls.Add(Me.Label13)
        Me.Tarat_man.Controls.Add(Me.Misura_tamb)
        Me.Tarat_man.Controls.Add(Me.Check_cjc)
        Me.Tarat_man.Controls.Add(Me.Button8)
        Me.Tarat_man.Controls.Add(Me.Label12)
        Me.Tarat_man.Controls.Add(Me.Check_canale_7)
        Me.Tarat_man.Controls.Add(Me.Check_canale_6)
        Me.Tarat_man.Controls.Add(Me.Check_canale_5)
        Me.Tarat_man.Controls.Add(Me.Check_canale_4)
        Me.Tarat_man.Controls.Add(Me.Check_canale_3)
        Me.Tarat_man.Controls.Add(Me.Check_canale_2)
        Me.Tarat_man.Controls.Add(Me.Check_canale_1)
        Me.Tarat_man.Controls.Add(Me.Check_canale_0)
        Me.Tarat_man.Controls.Add(Me.eti_cons_max)
        Me.Tarat_man.Controls.Add(Me.eti_cons_24)
        Me.Tarat_man.Controls.Add(Me.eti_cons_min)
        Me.Tarat_man.Controls.Add(Me.Label11)
        Me.Tarat_man.Controls.Add(Me.Txt_cons_max)
        Me.Tarat_man.Controls.Add(Me.Txt_cons_24)
        Me.Tarat_man.Controls.Add(Me.Txt_cons_min)
        Me.Tarat_man.Controls.Add(Me.chk_contr_consumi)
        Me.Tarat_man.Controls.Add(Me.Label8)
        Me.Tarat_man.Controls.Add(Me.Label7)
        Me.Tarat_man.Controls.Add(Me.Label6)
        Me.Tarat_man.Controls.Add(Me.cont_max_7)
        Me.Tarat_man.Controls.Add(Me.cont_mez_7)
        Me.Tarat_man.Controls.Add(Me.cont_min_7)
        Me.Tarat_man.Controls.Add(Me.cont_max_6)
        Me.Tarat_man.Controls.Add(Me.cont_mez_6)
        Me.Tarat_man.Controls.Add(Me.cont_min_6)
        Me.Tarat_man.Controls.Add(Me.cont_max_5)
        Me.Tarat_man.Controls.Add(Me.cont_mez_5)
        Me.Tarat_man.Controls.Add(Me.cont_min_5)
        Me.Tarat_man.Controls.Add(Me.cont_max_4)
        Me.Tarat_man.Controls.Add(Me.cont_mez_4)
        Me.Tarat_man.Controls.Add(Me.cont_min_4)
        Me.Tarat_man.Controls.Add(Me.cont_max_3)
        Me.Tarat_man.Controls.Add(Me.cont_mez_3)
        Me.Tarat_man.Controls.Add(Me.cont_min_3)
        Me.Tarat_man.Controls.Add(Me.cont_max_2)
        Me.Tarat_man.Controls.Add(Me.cont_mez_2)
        Me.Tarat_man.Controls.Add(Me.cont_min_2)
        Me.Tarat_man.Controls.Add(Me.cont_max_1)
        Me.Tarat_man.Controls.Add(Me.cont_mez_1)
        Me.Tarat_man.Controls.Add(Me.cont_min_1)
        Me.Tarat_man.Controls.Add(Me.cont_max_0)
        Me.Tarat_man.Controls.Add(Me.cont_mez_0)
        Me.Tarat_man.Controls.Add(Me.cont_min_0)
        Me.Tarat_man.Controls.Add(Me.Label5)
        Me.Tarat_man.Controls.Add(Me.Label4)
        Me.Tarat_man.Controls.Add(Me.chk_mult_tar_man)
        Me.Tarat_man.Controls.Add(Me.avvia_taratura)
        Me.Tarat_man.Controls.Add(Me.tipo_out_tarman)
        Me.Tarat_man.Controls.Add(Me.Label3)
        Me.Tarat_man.Controls.Add(Me.val_ts_7)
        Me.Tarat_man.Controls.Add(Me.val_ts_6)
        Me.Tarat_man.Controls.Add(Me.val_ts_5)
        Me.Tarat_man.Controls.Add(Me.val_ts_4)
        Me.Tarat_man.Controls.Add(Me.val_ts_3)
        Me.Tarat_man.Controls.Add(Me.val_ts_2)
        Me.Tarat_man.Controls.Add(Me.val_ts_1)
        Me.Tarat_man.Controls.Add(Me.val_ts_0)
        Me.Tarat_man.Controls.Add(Me.val_tz_7)
        Me.Tarat_man.Controls.Add(Me.val_tz_6)
        Me.Tarat_man.Controls.Add(Me.val_tz_5)
        Me.Tarat_man.Controls.Add(Me.val_tz_4)
        Me.Tarat_man.Controls.Add(Me.val_tz_3)
        Me.Tarat_man.Controls.Add(Me.val_tz_2)
        Me.Tarat_man.Controls.Add(Me.val_tz_1)
        Me.Tarat_man.Controls.Add(Me.val_tz_0)
        Me.Tarat_man.Controls.Add(Me.Span7)
        Me.Tarat_man.Controls.Add(Me.Span6)
        Me.Tarat_man.Controls.Add(Me.Span5)
        Me.Tarat_man.Controls.Add(Me.Span4)
        Me.Tarat_man.Controls.Add(Me.Span3)
        Me.Tarat_man.Controls.Add(Me.Span2)
        Me.Tarat_man.Controls.Add(Me.Span1)
        Me.Tarat_man.Controls.Add(Me.Span0)
        Me.Tarat_man.Controls.Add(Me.Label2)
        Me.Tarat_man.Controls.Add(Me.Zero7)
        Me.Tarat_man.Controls.Add(Me.Zero6)
        Me.Tarat_man.Controls.Add(Me.Zero5)
        Me.Tarat_man.Controls.Add(Me.Zero4)
        Me.Tarat_man.Controls.Add(Me.Zero3)
        Me.Tarat_man.Controls.Add(Me.Zero2)
        Me.Tarat_man.Controls.Add(Me.Label1)
        Me.Tarat_man.Controls.Add(Me.Zero1)
        Me.Tarat_man.Controls.Add(Me.Zero0)
        Me.Tarat_man.Location = New System.Drawing.Point(12, 77)
        Me.Tarat_man.Name = "Tarat_man"
        Me.Tarat_man.Size = New System.Drawing.Size(1125, 511)
        Me.Tarat_man.TabIndex = 18
        Me.Tarat_man.TabStop = False
        Me.Tarat_man.Text = "Taratura"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(849, 105)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(96, 13)
        Me.Label38.TabIndex = 190
        Me.Label38.Text = "Parametri da tarare"
        '
        'chk_rh_3019
        '
        Me.chk_rh_3019.AutoSize = True
        Me.chk_rh_3019.Checked = True
        Me.chk_rh_3019.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_rh_3019.Location = New System.Drawing.Point(850, 144)
        Me.chk_rh_3019.Name = "chk_rh_3019"
        Me.chk_rh_3019.Size = New System.Drawing.Size(45, 17)
        Me.chk_rh_3019.TabIndex = 189
        Me.chk_rh_3019.Text = "R hi"
        Me.chk_rh_3019.UseVisualStyleBackColor = True
        '
        'chk_rl_3019
        '
        Me.chk_rl_3019.AutoSize = True
        Me.chk_rl_3019.Checked = True
        Me.chk_rl_3019.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_rl_3019.Location = New System.Drawing.Point(850, 121)
        Me.chk_rl_3019.Name = "chk_rl_3019"
        Me.chk_rl_3019.Size = New System.Drawing.Size(53, 17)
        Me.chk_rl_3019.TabIndex = 188
        Me.chk_rl_3019.Text = "R low"
        Me.chk_rl_3019.UseVisualStyleBackColor = True
        '
        'btn_leggi_ee
        '
        Me.btn_leggi_ee.Location = New System.Drawing.Point(112, 468)
        Me.btn_leggi_ee.Name = "btn_leggi_ee"
        Me.btn_leggi_ee.Size = New System.Drawing.Size(87, 23)
        Me.btn_leggi_ee.TabIndex = 187
        Me.btn_leggi_ee.Text = "Leggi_eeprom"
        Me.btn_leggi_ee.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(300, 473)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(37, 13)
        Me.Label41.TabIndex = 186
        Me.Label41.Text = "Valore"
        '
        'txt_reg_ee
        '
        Me.txt_reg_ee.Location = New System.Drawing.Point(257, 469)
        Me.txt_reg_ee.Name = "txt_reg_ee"
        Me.txt_reg_ee.Size = New System.Drawing.Size(29, 20)
        Me.txt_reg_ee.TabIndex = 185
        Me.txt_reg_ee.Text = "0"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(213, 473)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(30, 13)
        Me.Label40.TabIndex = 184
        Me.Label40.Text = "Reg."
        '
        'txt_val_ee
        '
        Me.txt_val_ee.Location = New System.Drawing.Point(351, 469)
        Me.txt_val_ee.Name = "txt_val_ee"
        Me.txt_val_ee.Size = New System.Drawing.Size(60, 20)
        Me.txt_val_ee.TabIndex = 183
        Me.txt_val_ee.Text = "0"
        '
        'btn_scrivi_ee
        '
        Me.btn_scrivi_ee.Location = New System.Drawing.Point(11, 468)
        Me.btn_scrivi_ee.Name = "btn_scrivi_ee"
        Me.btn_scrivi_ee.Size = New System.Drawing.Size(87, 23)
        Me.btn_scrivi_ee.TabIndex = 182
        Me.btn_scrivi_ee.Text = "Scrivi_eeprom"
        Me.btn_scrivi_ee.UseVisualStyleBackColor = True
        '
        'b_prog_comm_par
        '
        Me.b_prog_comm_par.Location = New System.Drawing.Point(589, 468)
        Me.b_prog_comm_par.Name = "b_prog_comm_par"
        Me.b_prog_comm_par.Size = New System.Drawing.Size(225, 23)
        Me.b_prog_comm_par.TabIndex = 181
        Me.b_prog_comm_par.Text = "Programmazione parametri di comunicazione"
        Me.b_prog_comm_par.UseVisualStyleBackColor = True
        '
        'opt8in
        '
        Me.opt8in.AutoSize = True
        Me.opt8in.Checked = True
        Me.opt8in.Location = New System.Drawing.Point(519, 23)
        Me.opt8in.Name = "opt8in"
        Me.opt8in.Size = New System.Drawing.Size(31, 17)
        Me.opt8in.TabIndex = 180
        Me.opt8in.TabStop = True
        Me.opt8in.Text = "8"
        Me.opt8in.UseVisualStyleBackColor = True
        '
        'opt4in
        '
        Me.opt4in.AutoSize = True
        Me.opt4in.Location = New System.Drawing.Point(482, 23)
        Me.opt4in.Name = "opt4in"
        Me.opt4in.Size = New System.Drawing.Size(31, 17)
        Me.opt4in.TabIndex = 179
        Me.opt4in.Text = "4"
        Me.opt4in.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(395, 24)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(80, 13)
        Me.Label35.TabIndex = 178
        Me.Label35.Text = "N° In DAT3188"
        '
        'chk_spegni
        '
        Me.chk_spegni.AutoSize = True
        Me.chk_spegni.Checked = True
        Me.chk_spegni.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_spegni.Location = New System.Drawing.Point(959, 228)
        Me.chk_spegni.Name = "chk_spegni"
        Me.chk_spegni.Size = New System.Drawing.Size(90, 17)
        Me.chk_spegni.TabIndex = 177
        Me.chk_spegni.Text = "Spegni pezzo"
        Me.chk_spegni.UseVisualStyleBackColor = True
        '
        'chk_ver_firm
        '
        Me.chk_ver_firm.AutoSize = True
        Me.chk_ver_firm.Checked = True
        Me.chk_ver_firm.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_ver_firm.Location = New System.Drawing.Point(959, 161)
        Me.chk_ver_firm.Name = "chk_ver_firm"
        Me.chk_ver_firm.Size = New System.Drawing.Size(157, 17)
        Me.chk_ver_firm.TabIndex = 176
        Me.chk_ver_firm.Text = "Impostare versione firmware"
        Me.chk_ver_firm.UseVisualStyleBackColor = True
        '
        'Txt_val_max_cons
        '
        Me.Txt_val_max_cons.Location = New System.Drawing.Point(1032, 251)
        Me.Txt_val_max_cons.Name = "Txt_val_max_cons"
        Me.Txt_val_max_cons.Size = New System.Drawing.Size(40, 20)
        Me.Txt_val_max_cons.TabIndex = 175
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(1077, 254)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(44, 13)
        Me.Label34.TabIndex = 174
        Me.Label34.Text = "mA max"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(838, 478)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(59, 13)
        Me.Label33.TabIndex = 173
        Me.Label33.Text = "Offset R Hi"
        '
        'offset_UpDownhi
        '
        Me.offset_UpDownhi.DecimalPlaces = 1
        Me.offset_UpDownhi.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.offset_UpDownhi.Location = New System.Drawing.Point(916, 476)
        Me.offset_UpDownhi.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.offset_UpDownhi.Name = "offset_UpDownhi"
        Me.offset_UpDownhi.Size = New System.Drawing.Size(58, 20)
        Me.offset_UpDownhi.TabIndex = 172
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(838, 411)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(72, 13)
        Me.Label32.TabIndex = 171
        Me.Label32.Text = "Offset R Low "
        '
        'offset_UpDownlow
        '
        Me.offset_UpDownlow.DecimalPlaces = 1
        Me.offset_UpDownlow.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.offset_UpDownlow.Location = New System.Drawing.Point(916, 409)
        Me.offset_UpDownlow.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.offset_UpDownlow.Name = "offset_UpDownlow"
        Me.offset_UpDownlow.Size = New System.Drawing.Size(58, 20)
        Me.offset_UpDownlow.TabIndex = 170
        '
        'Txt_val_aux3
        '
        Me.Txt_val_aux3.Location = New System.Drawing.Point(278, 218)
        Me.Txt_val_aux3.Name = "Txt_val_aux3"
        Me.Txt_val_aux3.Size = New System.Drawing.Size(51, 20)
        Me.Txt_val_aux3.TabIndex = 169
        '
        'Txt_val_aux2
        '
        Me.Txt_val_aux2.Location = New System.Drawing.Point(278, 173)
        Me.Txt_val_aux2.Name = "Txt_val_aux2"
        Me.Txt_val_aux2.Size = New System.Drawing.Size(51, 20)
        Me.Txt_val_aux2.TabIndex = 168
        '
        'Txt_val_aux1
        '
        Me.Txt_val_aux1.Location = New System.Drawing.Point(278, 127)
        Me.Txt_val_aux1.Name = "Txt_val_aux1"
        Me.Txt_val_aux1.Size = New System.Drawing.Size(51, 20)
        Me.Txt_val_aux1.TabIndex = 167
        '
        'Txt_val_aux0
        '
        Me.Txt_val_aux0.Location = New System.Drawing.Point(278, 83)
        Me.Txt_val_aux0.Name = "Txt_val_aux0"
        Me.Txt_val_aux0.Size = New System.Drawing.Size(51, 20)
        Me.Txt_val_aux0.TabIndex = 166
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(282, 61)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(43, 13)
        Me.Label31.TabIndex = 165
        Me.Label31.Text = "Val Aux"
        '
        'Chk_tar_vers_sing_ch
        '
        Me.Chk_tar_vers_sing_ch.AutoSize = True
        Me.Chk_tar_vers_sing_ch.Location = New System.Drawing.Point(235, 23)
        Me.Chk_tar_vers_sing_ch.Name = "Chk_tar_vers_sing_ch"
        Me.Chk_tar_vers_sing_ch.Size = New System.Drawing.Size(153, 17)
        Me.Chk_tar_vers_sing_ch.TabIndex = 164
        Me.Chk_tar_vers_sing_ch.Text = "Taratura vecchi serie 3000"
        Me.Chk_tar_vers_sing_ch.UseVisualStyleBackColor = True
        '
        'Chk_tar_vers_prog
        '
        Me.Chk_tar_vers_prog.AutoSize = True
        Me.Chk_tar_vers_prog.Checked = True
        Me.Chk_tar_vers_prog.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_tar_vers_prog.Location = New System.Drawing.Point(11, 23)
        Me.Chk_tar_vers_prog.Name = "Chk_tar_vers_prog"
        Me.Chk_tar_vers_prog.Size = New System.Drawing.Size(218, 17)
        Me.Chk_tar_vers_prog.TabIndex = 163
        Me.Chk_tar_vers_prog.Text = "Taratura serie 3000-10000 programmabili"
        Me.Chk_tar_vers_prog.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(1074, 357)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(30, 13)
        Me.Label29.TabIndex = 162
        Me.Label29.Text = "Limiti"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(1074, 329)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(30, 13)
        Me.Label28.TabIndex = 161
        Me.Label28.Text = "Limiti"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(1074, 302)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(30, 13)
        Me.Label27.TabIndex = 160
        Me.Label27.Text = "Limiti"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(1074, 277)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(30, 13)
        Me.Label26.TabIndex = 159
        Me.Label26.Text = "Limiti"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(1019, 277)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(43, 13)
        Me.Label25.TabIndex = 158
        Me.Label25.Text = "Misurati"
        '
        'Chk_copia_taratura
        '
        Me.Chk_copia_taratura.AutoSize = True
        Me.Chk_copia_taratura.Checked = True
        Me.Chk_copia_taratura.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_copia_taratura.Location = New System.Drawing.Point(959, 205)
        Me.Chk_copia_taratura.Name = "Chk_copia_taratura"
        Me.Chk_copia_taratura.Size = New System.Drawing.Size(120, 17)
        Me.Chk_copia_taratura.TabIndex = 157
        Me.Chk_copia_taratura.Text = "Copia valori taratura"
        Me.Chk_copia_taratura.UseVisualStyleBackColor = True
        '
        'Test_out_init
        '
        Me.Test_out_init.AutoSize = True
        Me.Test_out_init.Checked = True
        Me.Test_out_init.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Test_out_init.Location = New System.Drawing.Point(959, 183)
        Me.Test_out_init.Name = "Test_out_init"
        Me.Test_out_init.Size = New System.Drawing.Size(109, 17)
        Me.Test_out_init.TabIndex = 156
        Me.Test_out_init.Text = "Test fuori da INIT"
        Me.Test_out_init.UseVisualStyleBackColor = True
        '
        'chk_misure
        '
        Me.chk_misure.AutoSize = True
        Me.chk_misure.Checked = True
        Me.chk_misure.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_misure.Location = New System.Drawing.Point(959, 117)
        Me.chk_misure.Name = "chk_misure"
        Me.chk_misure.Size = New System.Drawing.Size(100, 17)
        Me.chk_misure.TabIndex = 155
        Me.chk_misure.Text = "Controllo misure"
        Me.chk_misure.UseVisualStyleBackColor = True
        '
        'chk_prog_fin
        '
        Me.chk_prog_fin.AutoSize = True
        Me.chk_prog_fin.Checked = True
        Me.chk_prog_fin.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_prog_fin.Location = New System.Drawing.Point(959, 139)
        Me.chk_prog_fin.Name = "chk_prog_fin"
        Me.chk_prog_fin.Size = New System.Drawing.Size(132, 17)
        Me.chk_prog_fin.TabIndex = 154
        Me.chk_prog_fin.Text = "Programmazione finale"
        Me.chk_prog_fin.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(989, 479)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(29, 13)
        Me.Label24.TabIndex = 153
        Me.Label24.Text = "Zero"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(989, 450)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(35, 13)
        Me.Label23.TabIndex = 152
        Me.Label23.Text = "Span "
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(989, 416)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(29, 13)
        Me.Label22.TabIndex = 151
        Me.Label22.Text = "Zero"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(989, 387)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(35, 13)
        Me.Label21.TabIndex = 150
        Me.Label21.Text = "Span "
        '
        'pres_cal_rhi1000
        '
        Me.pres_cal_rhi1000.Location = New System.Drawing.Point(1032, 476)
        Me.pres_cal_rhi1000.Name = "pres_cal_rhi1000"
        Me.pres_cal_rhi1000.Size = New System.Drawing.Size(60, 20)
        Me.pres_cal_rhi1000.TabIndex = 149
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(858, 450)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(116, 13)
        Me.Label20.TabIndex = 148
        Me.Label20.Text = "Preset calibratore R Hi "
        '
        'pres_cal_rhi2000
        '
        Me.pres_cal_rhi2000.Location = New System.Drawing.Point(1032, 447)
        Me.pres_cal_rhi2000.Name = "pres_cal_rhi2000"
        Me.pres_cal_rhi2000.Size = New System.Drawing.Size(60, 20)
        Me.pres_cal_rhi2000.TabIndex = 147
        '
        'pres_cal_rlow100
        '
        Me.pres_cal_rlow100.Location = New System.Drawing.Point(1032, 413)
        Me.pres_cal_rlow100.Name = "pres_cal_rlow100"
        Me.pres_cal_rlow100.Size = New System.Drawing.Size(60, 20)
        Me.pres_cal_rlow100.TabIndex = 146
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(851, 387)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(126, 13)
        Me.Label19.TabIndex = 145
        Me.Label19.Text = "Preset calibratore R Low "
        '
        'pres_cal_rlow500
        '
        Me.pres_cal_rlow500.Location = New System.Drawing.Point(1032, 384)
        Me.pres_cal_rlow500.Name = "pres_cal_rlow500"
        Me.pres_cal_rlow500.Size = New System.Drawing.Size(60, 20)
        Me.pres_cal_rlow500.TabIndex = 144
        '
        'Copia_valori_taratura
        '
        Me.Copia_valori_taratura.Location = New System.Drawing.Point(11, 433)
        Me.Copia_valori_taratura.Name = "Copia_valori_taratura"
        Me.Copia_valori_taratura.Size = New System.Drawing.Size(120, 23)
        Me.Copia_valori_taratura.TabIndex = 143
        Me.Copia_valori_taratura.Text = "Copia valori taratura"
        Me.Copia_valori_taratura.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(1013, 254)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(15, 13)
        Me.Label16.TabIndex = 142
        Me.Label16.Text = "%"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(894, 254)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(78, 13)
        Me.Label18.TabIndex = 141
        Me.Label18.Text = "Perc. consumo"
        '
        'Txt_perc_consumo
        '
        Me.Txt_perc_consumo.Location = New System.Drawing.Point(973, 251)
        Me.Txt_perc_consumo.Name = "Txt_perc_consumo"
        Me.Txt_perc_consumo.Size = New System.Drawing.Size(35, 20)
        Me.Txt_perc_consumo.TabIndex = 140
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(868, 46)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(88, 13)
        Me.Label17.TabIndex = 139
        Me.Label17.Text = "Tempo impiegato"
        '
        'Txt_tempo
        '
        Me.Txt_tempo.Location = New System.Drawing.Point(962, 43)
        Me.Txt_tempo.Name = "Txt_tempo"
        Me.Txt_tempo.Size = New System.Drawing.Size(75, 20)
        Me.Txt_tempo.TabIndex = 137
        '
        'Label_umis
        '
        Me.Label_umis.AutoSize = True
        Me.Label_umis.Location = New System.Drawing.Point(1003, 18)
        Me.Label_umis.Name = "Label_umis"
        Me.Label_umis.Size = New System.Drawing.Size(34, 13)
        Me.Label_umis.TabIndex = 136
        Me.Label_umis.Text = "u_mis"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(889, 18)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 13)
        Me.Label15.TabIndex = 135
        Me.Label15.Text = "Limite errore"
        '
        'Txt_lim_err
        '
        Me.Txt_lim_err.Location = New System.Drawing.Point(962, 15)
        Me.Txt_lim_err.Name = "Txt_lim_err"
        Me.Txt_lim_err.Size = New System.Drawing.Size(35, 20)
        Me.Txt_lim_err.TabIndex = 134
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(763, 19)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(85, 21)
        Me.Button9.TabIndex = 133
        Me.Button9.Text = "Deseleziona tutto"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'b_riprendi
        '
        Me.b_riprendi.Location = New System.Drawing.Point(678, 47)
        Me.b_riprendi.Name = "b_riprendi"
        Me.b_riprendi.Size = New System.Drawing.Size(59, 23)
        Me.b_riprendi.TabIndex = 132
        Me.b_riprendi.Text = "Riprendi"
        Me.b_riprendi.UseVisualStyleBackColor = True
        '
        'ch_hi7
        '
        Me.ch_hi7.AutoSize = True
        Me.ch_hi7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch_hi7.Location = New System.Drawing.Point(763, 402)
        Me.ch_hi7.Name = "ch_hi7"
        Me.ch_hi7.Size = New System.Drawing.Size(35, 13)
        Me.ch_hi7.TabIndex = 131
        Me.ch_hi7.Text = "250"
        Me.ch_hi7.UseVisualStyleBackColor = True
        '
        'ch_int7
        '
        Me.ch_int7.AutoSize = True
        Me.ch_int7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch_int7.Location = New System.Drawing.Point(722, 402)
        Me.ch_int7.Name = "ch_int7"
        Me.ch_int7.Size = New System.Drawing.Size(35, 13)
        Me.ch_int7.TabIndex = 130
        Me.ch_int7.Text = "100"
        Me.ch_int7.UseVisualStyleBackColor = True
        '
        'ch_lo7
        '
        Me.ch_lo7.AutoSize = True
        Me.ch_lo7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch_lo7.Location = New System.Drawing.Point(683, 402)
        Me.ch_lo7.Name = "ch_lo7"
        Me.ch_lo7.Size = New System.Drawing.Size(33, 13)
        Me.ch_lo7.TabIndex = 129
        Me.ch_lo7.Text = "50 "
        Me.ch_lo7.UseVisualStyleBackColor = True
        '
        'ch_hi6
        '
        Me.ch_hi6.AutoSize = True
        Me.ch_hi6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch_hi6.Location = New System.Drawing.Point(763, 358)
        Me.ch_hi6.Name = "ch_hi6"
        Me.ch_hi6.Size = New System.Drawing.Size(35, 13)
        Me.ch_hi6.TabIndex = 128
        Me.ch_hi6.Text = "250"
        Me.ch_hi6.UseVisualStyleBackColor = True
        '
        'ch_int6
        '
        Me.ch_int6.AutoSize = True
        Me.ch_int6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch_int6.Location = New System.Drawing.Point(722, 358)
        Me.ch_int6.Name = "ch_int6"
        Me.ch_int6.Size = New System.Drawing.Size(35, 13)
        Me.ch_int6.TabIndex = 127
        Me.ch_int6.Text = "100"
        Me.ch_int6.UseVisualStyleBackColor = True
        '
        'ch_lo6
        '
        Me.ch_lo6.AutoSize = True
        Me.ch_lo6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch_lo6.Location = New System.Drawing.Point(683, 358)
        Me.ch_lo6.Name = "ch_lo6"
        Me.ch_lo6.Size = New System.Drawing.Size(33, 13)
        Me.ch_lo6.TabIndex = 126
        Me.ch_lo6.Text = "50 "
        Me.ch_lo6.UseVisualStyleBackColor = True
        '
        'ch_hi5
        '
        Me.ch_hi5.AutoSize = True
        Me.ch_hi5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch_hi5.Location = New System.Drawing.Point(763, 314)
        Me.ch_hi5.Name = "ch_hi5"
        Me.ch_hi5.Size = New System.Drawing.Size(35, 13)
        Me.ch_hi5.TabIndex = 125
        Me.ch_hi5.Text = "250"
        Me.ch_hi5.UseVisualStyleBackColor = True
        '
        'ch_int5
        '
        Me.ch_int5.AutoSize = True
        Me.ch_int5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch_int5.Location = New System.Drawing.Point(722, 314)
        Me.ch_int5.Name = "ch_int5"
        Me.ch_int5.Size = New System.Drawing.Size(35, 13)
        Me.ch_int5.TabIndex = 124
        Me.ch_int5.Text = "100"
        Me.ch_int5.UseVisualStyleBackColor = True
        '
        'ch_lo5
        '
        Me.ch_lo5.AutoSize = True
        Me.ch_lo5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch_lo5.Location = New System.Drawing.Point(683, 314)
        Me.ch_lo5.Name = "ch_lo5"
        Me.ch_lo5.Size = New System.Drawing.Size(33, 13)
        Me.ch_lo5.TabIndex = 123
        Me.ch_lo5.Text = "50 "
        Me.ch_lo5.UseVisualStyleBackColor = True
        '
        'ch_hi4
        '
        Me.ch_hi4.AutoSize = True
        Me.ch_hi4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch_hi4.Location = New System.Drawing.Point(763, 267)
        Me.ch_hi4.Name = "ch_hi4"
        Me.ch_hi4.Size = New System.Drawing.Size(35, 13)
        Me.ch_hi4.TabIndex = 122
        Me.ch_hi4.Text = "250"
        Me.ch_hi4.UseVisualStyleBackColor = True
        '
        'ch_int4
        '
        Me.ch_int4.AutoSize = True
        Me.ch_int4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch_int4.Location = New System.Drawing.Point(722, 267)
        Me.ch_int4.Name = "ch_int4"
        Me.ch_int4.Size = New System.Drawing.Size(35, 13)
        Me.ch_int4.TabIndex = 121
        Me.ch_int4.Text = "100"
        Me.ch_int4.UseVisualStyleBackColor = True
        '
        'ch_lo4
        '
        Me.ch_lo4.AutoSize = True
        Me.ch_lo4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch_lo4.Location = New System.Drawing.Point(683, 267)
        Me.ch_lo4.Name = "ch_lo4"
        Me.ch_lo4.Size = New System.Drawing.Size(33, 13)
        Me.ch_lo4.TabIndex = 120
        Me.ch_lo4.Text = "50 "
        Me.ch_lo4.UseVisualStyleBackColor = True
        '
        'ch_hi3
        '
        Me.ch_hi3.AutoSize = True
        Me.ch_hi3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch_hi3.Location = New System.Drawing.Point(763, 223)
        Me.ch_hi3.Name = "ch_hi3"
        Me.ch_hi3.Size = New System.Drawing.Size(35, 13)
        Me.ch_hi3.TabIndex = 119
        Me.ch_hi3.Text = "250"
        Me.ch_hi3.UseVisualStyleBackColor = True
        '
        'ch_int3
        '
        Me.ch_int3.AutoSize = True
        Me.ch_int3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch_int3.Location = New System.Drawing.Point(722, 223)
        Me.ch_int3.Name = "ch_int3"
        Me.ch_int3.Size = New System.Drawing.Size(35, 13)
        Me.ch_int3.TabIndex = 118
        Me.ch_int3.Text = "100"
        Me.ch_int3.UseVisualStyleBackColor = True
        '
        'ch_lo3
        '
        Me.ch_lo3.AutoSize = True
        Me.ch_lo3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch_lo3.Location = New System.Drawing.Point(683, 223)
        Me.ch_lo3.Name = "ch_lo3"
        Me.ch_lo3.Size = New System.Drawing.Size(33, 13)
        Me.ch_lo3.TabIndex = 117
        Me.ch_lo3.Text = "50 "
        Me.ch_lo3.UseVisualStyleBackColor = True
        '
        'ch_hi2
        '
        Me.ch_hi2.AutoSize = True
        Me.ch_hi2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch_hi2.Location = New System.Drawing.Point(763, 178)
        Me.ch_hi2.Name = "ch_hi2"
        Me.ch_hi2.Size = New System.Drawing.Size(35, 13)
        Me.ch_hi2.TabIndex = 116
        Me.ch_hi2.Text = "250"
        Me.ch_hi2.UseVisualStyleBackColor = True
        '
        'ch_int2
        '
        Me.ch_int2.AutoSize = True
        Me.ch_int2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch_int2.Location = New System.Drawing.Point(722, 178)
        Me.ch_int2.Name = "ch_int2"
        Me.ch_int2.Size = New System.Drawing.Size(35, 13)
        Me.ch_int2.TabIndex = 115
        Me.ch_int2.Text = "100"
        Me.ch_int2.UseVisualStyleBackColor = True
        '
        'ch_lo2
        '
        Me.ch_lo2.AutoSize = True
        Me.ch_lo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch_lo2.Location = New System.Drawing.Point(683, 178)
        Me.ch_lo2.Name = "ch_lo2"
        Me.ch_lo2.Size = New System.Drawing.Size(33, 13)
        Me.ch_lo2.TabIndex = 114
        Me.ch_lo2.Text = "50 "
        Me.ch_lo2.UseVisualStyleBackColor = True
        '
        'ch_hi1
        '
        Me.ch_hi1.AutoSize = True
        Me.ch_hi1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch_hi1.Location = New System.Drawing.Point(763, 132)
        Me.ch_hi1.Name = "ch_hi1"
        Me.ch_hi1.Size = New System.Drawing.Size(35, 13)
        Me.ch_hi1.TabIndex = 113
        Me.ch_hi1.Text = "250"
        Me.ch_hi1.UseVisualStyleBackColor = True
        '
        'ch_int1
        '
        Me.ch_int1.AutoSize = True
        Me.ch_int1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch_int1.Location = New System.Drawing.Point(722, 132)
        Me.ch_int1.Name = "ch_int1"
        Me.ch_int1.Size = New System.Drawing.Size(35, 13)
        Me.ch_int1.TabIndex = 112
        Me.ch_int1.Text = "100"
        Me.ch_int1.UseVisualStyleBackColor = True
        '
        'ch_lo1
        '
        Me.ch_lo1.AutoSize = True
        Me.ch_lo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch_lo1.Location = New System.Drawing.Point(683, 132)
        Me.ch_lo1.Name = "ch_lo1"
        Me.ch_lo1.Size = New System.Drawing.Size(33, 13)
        Me.ch_lo1.TabIndex = 111
        Me.ch_lo1.Text = "50 "
        Me.ch_lo1.UseVisualStyleBackColor = True
        '
        'ch_hi0
        '
        Me.ch_hi0.AutoSize = True
        Me.ch_hi0.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch_hi0.Location = New System.Drawing.Point(763, 88)
        Me.ch_hi0.Name = "ch_hi0"
        Me.ch_hi0.Size = New System.Drawing.Size(35, 13)
        Me.ch_hi0.TabIndex = 110
        Me.ch_hi0.Text = "250"
        Me.ch_hi0.UseVisualStyleBackColor = True
        '
        'ch_int0
        '
        Me.ch_int0.AutoSize = True
        Me.ch_int0.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch_int0.Location = New System.Drawing.Point(722, 88)
        Me.ch_int0.Name = "ch_int0"
        Me.ch_int0.Size = New System.Drawing.Size(35, 13)
        Me.ch_int0.TabIndex = 109
        Me.ch_int0.Text = "100"
        Me.ch_int0.UseVisualStyleBackColor = True
        '
        'ch_lo0
        '
        Me.ch_lo0.AutoSize = True
        Me.ch_lo0.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch_lo0.Location = New System.Drawing.Point(683, 88)
        Me.ch_lo0.Name = "ch_lo0"
        Me.ch_lo0.Size = New System.Drawing.Size(33, 13)
        Me.ch_lo0.TabIndex = 108
        Me.ch_lo0.Text = "50 "
        Me.ch_lo0.UseVisualStyleBackColor = True
        '
        'valore_cjc
        '
        Me.valore_cjc.Location = New System.Drawing.Point(487, 435)
        Me.valore_cjc.Name = "valore_cjc"
        Me.valore_cjc.Size = New System.Drawing.Size(70, 20)
        Me.valore_cjc.TabIndex = 107
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(419, 438)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(57, 13)
        Me.Label14.TabIndex = 106
        Me.Label14.Text = "Offset CJC"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(267, 439)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(57, 13)
        Me.Label13.TabIndex = 105
        Me.Label13.Text = "T amb. cal"
        '
        'Misura_tamb
        '
        Me.Misura_tamb.Location = New System.Drawing.Point(335, 435)
        Me.Misura_tamb.Name = "Misura_tamb"
        Me.Misura_tamb.Size = New System.Drawing.Size(70, 20)
        Me.Misura_tamb.TabIndex = 104
        '
        'Check_cjc
        '
        Me.Check_cjc.AutoSize = True
        Me.Check_cjc.Checked = True
        Me.Check_cjc.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_cjc.Location = New System.Drawing.Point(589, 438)
        Me.Check_cjc.Name = "Check_cjc"
        Me.Check_cjc.Size = New System.Drawing.Size(86, 17)
        Me.Check_cjc.TabIndex = 103
        Me.Check_cjc.Text = "Taratura_cjc"
        Me.Check_cjc.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(678, 19)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(79, 21)
        Me.Button8.TabIndex = 102
        Me.Button8.Text = "Seleziona tutto"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(586, 23)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(86, 13)
        Me.Label12.TabIndex = 101
        Me.Label12.Text = "Canali in taratura"
        '
        'Check_canale_7
        '
        Me.Check_canale_7.AutoSize = True
        Me.Check_canale_7.Checked = True
        Me.Check_canale_7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_canale_7.Location = New System.Drawing.Point(589, 400)
        Me.Check_canale_7.Name = "Check_canale_7"
        Me.Check_canale_7.Size = New System.Drawing.Size(68, 17)
        Me.Check_canale_7.TabIndex = 100
        Me.Check_canale_7.Text = "Canale 7"
        Me.Check_canale_7.UseVisualStyleBackColor = True
        '
        'Check_canale_6
        '
        Me.Check_canale_6.AutoSize = True
        Me.Check_canale_6.Checked = True
        Me.Check_canale_6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_canale_6.Location = New System.Drawing.Point(589, 355)
        Me.Check_canale_6.Name = "Check_canale_6"
        Me.Check_canale_6.Size = New System.Drawing.Size(68, 17)
        Me.Check_canale_6.TabIndex = 99
        Me.Check_canale_6.Text = "Canale 6"
        Me.Check_canale_6.UseVisualStyleBackColor = True
        '
        'Check_canale_5
        '
        Me.Check_canale_5.AutoSize = True
        Me.Check_canale_5.Checked = True
        Me.Check_canale_5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_canale_5.Location = New System.Drawing.Point(589, 310)
        Me.Check_canale_5.Name = "Check_canale_5"
        Me.Check_canale_5.Size = New System.Drawing.Size(68, 17)
        Me.Check_canale_5.TabIndex = 98
        Me.Check_canale_5.Text = "Canale 5"
        Me.Check_canale_5.UseVisualStyleBackColor = True
        '
        'Check_canale_4
        '
        Me.Check_canale_4.AutoSize = True
        Me.Check_canale_4.Checked = True
        Me.Check_canale_4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_canale_4.Location = New System.Drawing.Point(589, 264)
        Me.Check_canale_4.Name = "Check_canale_4"
        Me.Check_canale_4.Size = New System.Drawing.Size(68, 17)
        Me.Check_canale_4.TabIndex = 97
        Me.Check_canale_4.Text = "Canale 4"
        Me.Check_canale_4.UseVisualStyleBackColor = True
        '
        'Check_canale_3
        '
        Me.Check_canale_3.AutoSize = True
        Me.Check_canale_3.Checked = True
        Me.Check_canale_3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_canale_3.Location = New System.Drawing.Point(589, 221)
        Me.Check_canale_3.Name = "Check_canale_3"
        Me.Check_canale_3.Size = New System.Drawing.Size(68, 17)
        Me.Check_canale_3.TabIndex = 96
        Me.Check_canale_3.Text = "Canale 3"
        Me.Check_canale_3.UseVisualStyleBackColor = True
        '
        'Check_canale_2
        '
        Me.Check_canale_2.AutoSize = True
        Me.Check_canale_2.Checked = True
        Me.Check_canale_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_canale_2.Location = New System.Drawing.Point(589, 175)
        Me.Check_canale_2.Name = "Check_canale_2"
        Me.Check_canale_2.Size = New System.Drawing.Size(68, 17)
        Me.Check_canale_2.TabIndex = 95
        Me.Check_canale_2.Text = "Canale 2"
        Me.Check_canale_2.UseVisualStyleBackColor = True
        '
        'Check_canale_1
        '
        Me.Check_canale_1.AutoSize = True
        Me.Check_canale_1.Checked = True
        Me.Check_canale_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_canale_1.Location = New System.Drawing.Point(589, 129)
        Me.Check_canale_1.Name = "Check_canale_1"
        Me.Check_canale_1.Size = New System.Drawing.Size(68, 17)
        Me.Check_canale_1.TabIndex = 94
        Me.Check_canale_1.Text = "Canale 1"
        Me.Check_canale_1.UseVisualStyleBackColor = True
        '
        'Check_canale_0
        '
        Me.Check_canale_0.AutoSize = True
        Me.Check_canale_0.Checked = True
        Me.Check_canale_0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_canale_0.Location = New System.Drawing.Point(589, 85)
        Me.Check_canale_0.Name = "Check_canale_0"
        Me.Check_canale_0.Size = New System.Drawing.Size(68, 17)
        Me.Check_canale_0.TabIndex = 93
        Me.Check_canale_0.Text = "Canale 0"
        Me.Check_canale_0.UseVisualStyleBackColor = True
        '
        'eti_cons_max
        '
        Me.eti_cons_max.AutoSize = True
        Me.eti_cons_max.Location = New System.Drawing.Point(979, 355)
        Me.eti_cons_max.Name = "eti_cons_max"
        Me.eti_cons_max.Size = New System.Drawing.Size(16, 13)
        Me.eti_cons_max.TabIndex = 92
        Me.eti_cons_max.Text = "---"
        '
        'eti_cons_24
        '
        Me.eti_cons_24.AutoSize = True
        Me.eti_cons_24.Location = New System.Drawing.Point(979, 328)
        Me.eti_cons_24.Name = "eti_cons_24"
        Me.eti_cons_24.Size = New System.Drawing.Size(16, 13)
        Me.eti_cons_24.TabIndex = 91
        Me.eti_cons_24.Text = "---"
        '
        'eti_cons_min
        '
        Me.eti_cons_min.AutoSize = True
        Me.eti_cons_min.Location = New System.Drawing.Point(979, 302)
        Me.eti_cons_min.Name = "eti_cons_min"
        Me.eti_cons_min.Size = New System.Drawing.Size(16, 13)
        Me.eti_cons_min.TabIndex = 90
        Me.eti_cons_min.Text = "---"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(897, 302)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 13)
        Me.Label11.TabIndex = 89
        Me.Label11.Text = "Consumo @"
        '
        'Txt_cons_max
        '
        Me.Txt_cons_max.Location = New System.Drawing.Point(1022, 352)
        Me.Txt_cons_max.Name = "Txt_cons_max"
        Me.Txt_cons_max.Size = New System.Drawing.Size(40, 20)
        Me.Txt_cons_max.TabIndex = 88
        '
        'Txt_cons_24
        '
        Me.Txt_cons_24.Location = New System.Drawing.Point(1022, 325)
        Me.Txt_cons_24.Name = "Txt_cons_24"
        Me.Txt_cons_24.Size = New System.Drawing.Size(40, 20)
        Me.Txt_cons_24.TabIndex = 87
        '
        'Txt_cons_min
        '
        Me.Txt_cons_min.Location = New System.Drawing.Point(1022, 299)
        Me.Txt_cons_min.Name = "Txt_cons_min"
        Me.Txt_cons_min.Size = New System.Drawing.Size(40, 20)
        Me.Txt_cons_min.TabIndex = 86
        '
        'chk_contr_consumi
        '
        Me.chk_contr_consumi.AutoSize = True
        Me.chk_contr_consumi.Checked = True
        Me.chk_contr_consumi.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_contr_consumi.Location = New System.Drawing.Point(959, 95)
        Me.chk_contr_consumi.Name = "chk_contr_consumi"
        Me.chk_contr_consumi.Size = New System.Drawing.Size(146, 17)
        Me.chk_contr_consumi.TabIndex = 85
        Me.chk_contr_consumi.Text = "Controllo Consumi COM 4"
        Me.chk_contr_consumi.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(492, 61)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 13)
        Me.Label8.TabIndex = 84
        Me.Label8.Text = "Val Out Max"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(419, 61)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 13)
        Me.Label7.TabIndex = 83
        Me.Label7.Text = "Val Out 1/2"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(338, 61)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 13)
        Me.Label6.TabIndex = 82
        Me.Label6.Text = "Val Out min"
        '
        'cont_max_7
        '
        Me.cont_max_7.Location = New System.Drawing.Point(487, 398)
        Me.cont_max_7.Name = "cont_max_7"
        Me.cont_max_7.Size = New System.Drawing.Size(70, 20)
        Me.cont_max_7.TabIndex = 81
        '
        'cont_mez_7
        '
        Me.cont_mez_7.Location = New System.Drawing.Point(411, 398)
        Me.cont_mez_7.Name = "cont_mez_7"
        Me.cont_mez_7.Size = New System.Drawing.Size(70, 20)
        Me.cont_mez_7.TabIndex = 80
        '
        'cont_min_7
        '
        Me.cont_min_7.Location = New System.Drawing.Point(335, 398)
        Me.cont_min_7.Name = "cont_min_7"
        Me.cont_min_7.Size = New System.Drawing.Size(70, 20)
        Me.cont_min_7.TabIndex = 79
        '
        'cont_max_6
        '
        Me.cont_max_6.Location = New System.Drawing.Point(487, 353)
        Me.cont_max_6.Name = "cont_max_6"
        Me.cont_max_6.Size = New System.Drawing.Size(70, 20)
        Me.cont_max_6.TabIndex = 78
        '
        'cont_mez_6
        '
        Me.cont_mez_6.Location = New System.Drawing.Point(411, 353)
        Me.cont_mez_6.Name = "cont_mez_6"
        Me.cont_mez_6.Size = New System.Drawing.Size(70, 20)
        Me.cont_mez_6.TabIndex = 77
        '
        'cont_min_6
        '
        Me.cont_min_6.Location = New System.Drawing.Point(335, 353)
        Me.cont_min_6.Name = "cont_min_6"
        Me.cont_min_6.Size = New System.Drawing.Size(70, 20)
        Me.cont_min_6.TabIndex = 76
        '
        'cont_max_5
        '
        Me.cont_max_5.Location = New System.Drawing.Point(487, 308)
        Me.cont_max_5.Name = "cont_max_5"
        Me.cont_max_5.Size = New System.Drawing.Size(70, 20)
        Me.cont_max_5.TabIndex = 75
        '
        'cont_mez_5
        '
        Me.cont_mez_5.Location = New System.Drawing.Point(411, 308)
        Me.cont_mez_5.Name = "cont_mez_5"
        Me.cont_mez_5.Size = New System.Drawing.Size(70, 20)
        Me.cont_mez_5.TabIndex = 74
        '
        'cont_min_5
        '
        Me.cont_min_5.Location = New System.Drawing.Point(335, 308)
        Me.cont_min_5.Name = "cont_min_5"
        Me.cont_min_5.Size = New System.Drawing.Size(70, 20)
        Me.cont_min_5.TabIndex = 73
        '
        'cont_max_4
        '
        Me.cont_max_4.Location = New System.Drawing.Point(487, 263)
        Me.cont_max_4.Name = "cont_max_4"
        Me.cont_max_4.Size = New System.Drawing.Size(70, 20)
        Me.cont_max_4.TabIndex = 72
        '
        'cont_mez_4
        '
        Me.cont_mez_4.Location = New System.Drawing.Point(411, 263)
        Me.cont_mez_4.Name = "cont_mez_4"
        Me.cont_mez_4.Size = New System.Drawing.Size(70, 20)
        Me.cont_mez_4.TabIndex = 71
        '
        'cont_min_4
        '
        Me.cont_min_4.Location = New System.Drawing.Point(335, 263)
        Me.cont_min_4.Name = "cont_min_4"
        Me.cont_min_4.Size = New System.Drawing.Size(70, 20)
        Me.cont_min_4.TabIndex = 70
        '
        'cont_max_3
        '
        Me.cont_max_3.Location = New System.Drawing.Point(487, 218)
        Me.cont_max_3.Name = "cont_max_3"
        Me.cont_max_3.Size = New System.Drawing.Size(70, 20)
        Me.cont_max_3.TabIndex = 69
        '
        'cont_mez_3
        '
        Me.cont_mez_3.Location = New System.Drawing.Point(411, 218)
        Me.cont_mez_3.Name = "cont_mez_3"
        Me.cont_mez_3.Size = New System.Drawing.Size(70, 20)
        Me.cont_mez_3.TabIndex = 68
        '
        'cont_min_3
        '
        Me.cont_min_3.Location = New System.Drawing.Point(335, 218)
        Me.cont_min_3.Name = "cont_min_3"
        Me.cont_min_3.Size = New System.Drawing.Size(70, 20)
        Me.cont_min_3.TabIndex = 67
        '
        'cont_max_2
        '
        Me.cont_max_2.Location = New System.Drawing.Point(487, 173)
        Me.cont_max_2.Name = "cont_max_2"
        Me.cont_max_2.Size = New System.Drawing.Size(70, 20)
        Me.cont_max_2.TabIndex = 66
        '
        'cont_mez_2
        '
        Me.cont_mez_2.Location = New System.Drawing.Point(411, 173)
        Me.cont_mez_2.Name = "cont_mez_2"
        Me.cont_mez_2.Size = New System.Drawing.Size(70, 20)
        Me.cont_mez_2.TabIndex = 65
        '
        'cont_min_2
        '
        Me.cont_min_2.Location = New System.Drawing.Point(335, 173)
        Me.cont_min_2.Name = "cont_min_2"
        Me.cont_min_2.Size = New System.Drawing.Size(70, 20)
        Me.cont_min_2.TabIndex = 64
        '
        'cont_max_1
        '
        Me.cont_max_1.Location = New System.Drawing.Point(487, 127)
        Me.cont_max_1.Name = "cont_max_1"
        Me.cont_max_1.Size = New System.Drawing.Size(70, 20)
        Me.cont_max_1.TabIndex = 63
        '
        'cont_mez_1
        '
        Me.cont_mez_1.Location = New System.Drawing.Point(411, 127)
        Me.cont_mez_1.Name = "cont_mez_1"
        Me.cont_mez_1.Size = New System.Drawing.Size(70, 20)
        Me.cont_mez_1.TabIndex = 62
        '
        'cont_min_1
        '
        Me.cont_min_1.Location = New System.Drawing.Point(335, 127)
        Me.cont_min_1.Name = "cont_min_1"
        Me.cont_min_1.Size = New System.Drawing.Size(70, 20)
        Me.cont_min_1.TabIndex = 61
        '
        'cont_max_0
        '
        Me.cont_max_0.Location = New System.Drawing.Point(487, 84)
        Me.cont_max_0.Name = "cont_max_0"
        Me.cont_max_0.Size = New System.Drawing.Size(70, 20)
        Me.cont_max_0.TabIndex = 60
        '
        'cont_mez_0
        '
        Me.cont_mez_0.Location = New System.Drawing.Point(411, 84)
        Me.cont_mez_0.Name = "cont_mez_0"
        Me.cont_mez_0.Size = New System.Drawing.Size(70, 20)
        Me.cont_mez_0.TabIndex = 59
        '
        'cont_min_0
        '
        Me.cont_min_0.Location = New System.Drawing.Point(335, 84)
        Me.cont_min_0.Name = "cont_min_0"
        Me.cont_min_0.Size = New System.Drawing.Size(70, 20)
        Me.cont_min_0.TabIndex = 58
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(211, 61)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 13)
        Me.Label5.TabIndex = 57
        Me.Label5.Text = "Val Span"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(84, 61)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 13)
        Me.Label4.TabIndex = 56
        Me.Label4.Text = "Val Zero"
        '
        'chk_mult_tar_man
        '
        Me.chk_mult_tar_man.AutoSize = True
        Me.chk_mult_tar_man.Checked = True
        Me.chk_mult_tar_man.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_mult_tar_man.Location = New System.Drawing.Point(959, 73)
        Me.chk_mult_tar_man.Name = "chk_mult_tar_man"
        Me.chk_mult_tar_man.Size = New System.Drawing.Size(145, 17)
        Me.chk_mult_tar_man.TabIndex = 55
        Me.chk_mult_tar_man.Text = "Lettura multimetro COM 3"
        Me.chk_mult_tar_man.UseVisualStyleBackColor = True
        '
        'avvia_taratura
        '
        Me.avvia_taratura.Location = New System.Drawing.Point(589, 47)
        Me.avvia_taratura.Name = "avvia_taratura"
        Me.avvia_taratura.Size = New System.Drawing.Size(60, 23)
        Me.avvia_taratura.TabIndex = 54
        Me.avvia_taratura.Text = "Start"
        Me.avvia_taratura.UseVisualStyleBackColor = True
        '
        'tipo_out_tarman
        '
        Me.tipo_out_tarman.FormattingEnabled = True
        Me.tipo_out_tarman.Location = New System.Drawing.Point(897, 71)
        Me.tipo_out_tarman.Name = "tipo_out_tarman"
        Me.tipo_out_tarman.Size = New System.Drawing.Size(53, 21)
        Me.tipo_out_tarman.TabIndex = 53
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(845, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 13)
        Me.Label3.TabIndex = 52
        Me.Label3.Text = "Tipo out"
        '
        'val_ts_7
        '
        Me.val_ts_7.Location = New System.Drawing.Point(202, 398)
        Me.val_ts_7.Name = "val_ts_7"
        Me.val_ts_7.Size = New System.Drawing.Size(70, 20)
        Me.val_ts_7.TabIndex = 51
        '
        'val_ts_6
        '
        Me.val_ts_6.Location = New System.Drawing.Point(202, 353)
        Me.val_ts_6.Name = "val_ts_6"
        Me.val_ts_6.Size = New System.Drawing.Size(70, 20)
        Me.val_ts_6.TabIndex = 50
        '
        'val_ts_5
        '
        Me.val_ts_5.Location = New System.Drawing.Point(202, 308)
        Me.val_ts_5.Name = "val_ts_5"
        Me.val_ts_5.Size = New System.Drawing.Size(70, 20)
        Me.val_ts_5.TabIndex = 49
        '
        'val_ts_4
        '
        Me.val_ts_4.Location = New System.Drawing.Point(202, 263)
        Me.val_ts_4.Name = "val_ts_4"
        Me.val_ts_4.Size = New System.Drawing.Size(70, 20)
        Me.val_ts_4.TabIndex = 48
        '
        'val_ts_3
        '
        Me.val_ts_3.Location = New System.Drawing.Point(202, 218)
        Me.val_ts_3.Name = "val_ts_3"
        Me.val_ts_3.Size = New System.Drawing.Size(70, 20)
        Me.val_ts_3.TabIndex = 47
        '
        'val_ts_2
        '
        Me.val_ts_2.Location = New System.Drawing.Point(202, 173)
        Me.val_ts_2.Name = "val_ts_2"
        Me.val_ts_2.Size = New System.Drawing.Size(70, 20)
        Me.val_ts_2.TabIndex = 46
        '
        'val_ts_1
        '
        Me.val_ts_1.Location = New System.Drawing.Point(202, 127)
        Me.val_ts_1.Name = "val_ts_1"
        Me.val_ts_1.Size = New System.Drawing.Size(70, 20)
        Me.val_ts_1.TabIndex = 45
        '
        'val_ts_0
        '
        Me.val_ts_0.Location = New System.Drawing.Point(202, 83)
        Me.val_ts_0.Name = "val_ts_0"
        Me.val_ts_0.Size = New System.Drawing.Size(70, 20)
        Me.val_ts_0.TabIndex = 44
        '
        'val_tz_7
        '
        Me.val_tz_7.Location = New System.Drawing.Point(70, 398)
        Me.val_tz_7.Name = "val_tz_7"
        Me.val_tz_7.Size = New System.Drawing.Size(70, 20)
        Me.val_tz_7.TabIndex = 43
        '
        'val_tz_6
        '
        Me.val_tz_6.Location = New System.Drawing.Point(70, 353)
        Me.val_tz_6.Name = "val_tz_6"
        Me.val_tz_6.Size = New System.Drawing.Size(70, 20)
        Me.val_tz_6.TabIndex = 42
        '
        'val_tz_5
        '
        Me.val_tz_5.Location = New System.Drawing.Point(70, 308)
        Me.val_tz_5.Name = "val_tz_5"
        Me.val_tz_5.Size = New System.Drawing.Size(70, 20)
        Me.val_tz_5.TabIndex = 41
        '
        'val_tz_4
        '
        Me.val_tz_4.Location = New System.Drawing.Point(70, 263)
        Me.val_tz_4.Name = "val_tz_4"
        Me.val_tz_4.Size = New System.Drawing.Size(70, 20)
        Me.val_tz_4.TabIndex = 40
        '
        'val_tz_3
        '
        Me.val_tz_3.Location = New System.Drawing.Point(70, 218)
        Me.val_tz_3.Name = "val_tz_3"
        Me.val_tz_3.Size = New System.Drawing.Size(70, 20)
        Me.val_tz_3.TabIndex = 39
        '
        'val_tz_2
        '
        Me.val_tz_2.Location = New System.Drawing.Point(70, 173)
        Me.val_tz_2.Name = "val_tz_2"
        Me.val_tz_2.Size = New System.Drawing.Size(70, 20)
        Me.val_tz_2.TabIndex = 38
        '
        'val_tz_1
        '
        Me.val_tz_1.Location = New System.Drawing.Point(70, 128)
        Me.val_tz_1.Name = "val_tz_1"
        Me.val_tz_1.Size = New System.Drawing.Size(70, 20)
        Me.val_tz_1.TabIndex = 37
        '
        'val_tz_0
        '
        Me.val_tz_0.Location = New System.Drawing.Point(70, 83)
        Me.val_tz_0.Name = "val_tz_0"
        Me.val_tz_0.Size = New System.Drawing.Size(70, 20)
        Me.val_tz_0.TabIndex = 36
        '
        'Span7
        '
        Me.Span7.Location = New System.Drawing.Point(149, 395)
        Me.Span7.Name = "Span7"
        Me.Span7.Size = New System.Drawing.Size(47, 23)
        Me.Span7.TabIndex = 35
        Me.Span7.Text = "Span7"
        Me.Span7.UseVisualStyleBackColor = True
        '
        'Span6
        '
        Me.Span6.Location = New System.Drawing.Point(149, 351)
        Me.Span6.Name = "Span6"
        Me.Span6.Size = New System.Drawing.Size(47, 23)
        Me.Span6.TabIndex = 34
        Me.Span6.Text = "Span6"
        Me.Span6.UseVisualStyleBackColor = True
        '
        'Span5
        '
        Me.Span5.Location = New System.Drawing.Point(149, 306)
        Me.Span5.Name = "Span5"
        Me.Span5.Size = New System.Drawing.Size(47, 23)
        Me.Span5.TabIndex = 33
        Me.Span5.Text = "Span5"
        Me.Span5.UseVisualStyleBackColor = True
        '
        'Span4
        '
        Me.Span4.Location = New System.Drawing.Point(149, 260)
        Me.Span4.Name = "Span4"
        Me.Span4.Size = New System.Drawing.Size(47, 23)
        Me.Span4.TabIndex = 32
        Me.Span4.Text = "Span4"
        Me.Span4.UseVisualStyleBackColor = True
        '
        'Span3
        '
        Me.Span3.Location = New System.Drawing.Point(149, 216)
        Me.Span3.Name = "Span3"
        Me.Span3.Size = New System.Drawing.Size(47, 23)
        Me.Span3.TabIndex = 31
        Me.Span3.Text = "Span3"
        Me.Span3.UseVisualStyleBackColor = True
        '
        'Span2
        '
        Me.Span2.Location = New System.Drawing.Point(149, 171)
        Me.Span2.Name = "Span2"
        Me.Span2.Size = New System.Drawing.Size(47, 23)
        Me.Span2.TabIndex = 30
        Me.Span2.Text = "Span2"
        Me.Span2.UseVisualStyleBackColor = True
        '
        'Span1
        '
        Me.Span1.Location = New System.Drawing.Point(149, 125)
        Me.Span1.Name = "Span1"
        Me.Span1.Size = New System.Drawing.Size(47, 23)
        Me.Span1.TabIndex = 29
        Me.Span1.Text = "Span1"
        Me.Span1.UseVisualStyleBackColor = True
        '
        'Span0
        '
        Me.Span0.Location = New System.Drawing.Point(146, 81)
        Me.Span0.Name = "Span0"
        Me.Span0.Size = New System.Drawing.Size(50, 23)
        Me.Span0.TabIndex = 28
        Me.Span0.Text = "Span0"
        Me.Span0.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(146, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 13)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "Cal Span"
        '
        'Zero7
        '
        Me.Zero7.Location = New System.Drawing.Point(11, 395)
        Me.Zero7.Name = "Zero7"
        Me.Zero7.Size = New System.Drawing.Size(52, 23)
        Me.Zero7.TabIndex = 26
        Me.Zero7.Text = "Zero7"
        Me.Zero7.UseVisualStyleBackColor = True
        '
        'Zero6
        '
        Me.Zero6.Location = New System.Drawing.Point(11, 351)
        Me.Zero6.Name = "Zero6"
        Me.Zero6.Size = New System.Drawing.Size(52, 23)
        Me.Zero6.TabIndex = 25
        Me.Zero6.Text = "Zero6"
        Me.Zero6.UseVisualStyleBackColor = True
        '
        'Zero5
        '
        Me.Zero5.Location = New System.Drawing.Point(11, 306)
        Me.Zero5.Name = "Zero5"
        Me.Zero5.Size = New System.Drawing.Size(52, 23)
        Me.Zero5.TabIndex = 24
        Me.Zero5.Text = "Zero5"
        Me.Zero5.UseVisualStyleBackColor = True
        '
        'Zero4
        '
        Me.Zero4.Location = New System.Drawing.Point(11, 260)
        Me.Zero4.Name = "Zero4"
        Me.Zero4.Size = New System.Drawing.Size(52, 23)
        Me.Zero4.TabIndex = 23
        Me.Zero4.Text = "Zero4"
        Me.Zero4.UseVisualStyleBackColor = True
        '
        'Zero3
        '
        Me.Zero3.Location = New System.Drawing.Point(11, 216)
        Me.Zero3.Name = "Zero3"
        Me.Zero3.Size = New System.Drawing.Size(52, 23)
        Me.Zero3.TabIndex = 22
        Me.Zero3.Text = "Zero3"
        Me.Zero3.UseVisualStyleBackColor = True
        '
        'Zero2
        '
        Me.Zero2.Location = New System.Drawing.Point(11, 171)
        Me.Zero2.Name = "Zero2"
        Me.Zero2.Size = New System.Drawing.Size(52, 23)
        Me.Zero2.TabIndex = 21
        Me.Zero2.Text = "Zero2"
        Me.Zero2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Cal Zero"
        '
        'Zero1
        '
        Me.Zero1.Location = New System.Drawing.Point(11, 126)
        Me.Zero1.Name = "Zero1"
        Me.Zero1.Size = New System.Drawing.Size(52, 23)
        Me.Zero1.TabIndex = 19
        Me.Zero1.Text = "Zero1"
        Me.Zero1.UseVisualStyleBackColor = True
        '
        'Zero0
        '
        Me.Zero0.Location = New System.Drawing.Point(11, 81)
        Me.Zero0.Name = "Zero0"
        Me.Zero0.Size = New System.Drawing.Size(52, 23)
        Me.Zero0.TabIndex = 18
        Me.Zero0.Text = "Zero0"
        Me.Zero0.UseVisualStyleBackColor = True
        '
        'Sel_taratura
        '
        Me.Sel_taratura.FormattingEnabled = True
        Me.Sel_taratura.Location = New System.Drawing.Point(12, 24)
        Me.Sel_taratura.Name = "Sel_taratura"
        Me.Sel_taratura.Size = New System.Drawing.Size(121, 21)
        Me.Sel_taratura.TabIndex = 19
        '
        'ver_strum
        '
        Me.ver_strum.Controls.Add(Me.Button10)
        Me.ver_strum.Controls.Add(Me.Label10)
        Me.ver_strum.Controls.Add(Me.Label9)
        Me.ver_strum.Controls.Add(Me.misura_val_alim)
        Me.ver_strum.Controls.Add(Me.v_alim)
        Me.ver_strum.Controls.Add(Me.Button6)
        Me.ver_strum.Controls.Add(Me.MisuraCJC_cal)
        Me.ver_strum.Controls.Add(Me.Button5)
        Me.ver_strum.Controls.Add(Me.misura_calibratore)
        Me.ver_strum.Controls.Add(Me.sel_cal)
        Me.ver_strum.Controls.Add(Me.Button4)
        Me.ver_strum.Controls.Add(Me.Button3)
        Me.ver_strum.Controls.Add(Me.select_chan)
        Me.ver_strum.Controls.Add(Me.Button2)
        Me.ver_strum.Controls.Add(Me.tipo_out)
        Me.ver_strum.Controls.Add(Me.TextBox1)
        Me.ver_strum.Controls.Add(Me.Button1)
        Me.ver_strum.Location = New System.Drawing.Point(622, 593)
        Me.ver_strum.Name = "ver_strum"
        Me.ver_strum.Size = New System.Drawing.Size(364, 167)
        Me.ver_strum.TabIndex = 20
        Me.ver_strum.TabStop = False
        Me.ver_strum.Text = "Test_strumenti"
        '
        'Button10
        '
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(100, 24)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(56, 28)
        Me.Button10.TabIndex = 85
        Me.Button10.Text = "Test_mul"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(180, 136)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(68, 12)
        Me.Label10.TabIndex = 84
        Me.Label10.Text = "Consumo (mA)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(69, 136)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(43, 12)
        Me.Label9.TabIndex = 83
        Me.Label9.Text = "Volt Alim"
        '
        'misura_val_alim
        '
        Me.misura_val_alim.Location = New System.Drawing.Point(251, 132)
        Me.misura_val_alim.Name = "misura_val_alim"
        Me.misura_val_alim.Size = New System.Drawing.Size(69, 20)
        Me.misura_val_alim.TabIndex = 31
        '
        'v_alim
        '
        Me.v_alim.Location = New System.Drawing.Point(118, 132)
        Me.v_alim.Name = "v_alim"
        Me.v_alim.Size = New System.Drawing.Size(56, 20)
        Me.v_alim.TabIndex = 30
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(6, 128)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(60, 28)
        Me.Button6.TabIndex = 29
        Me.Button6.Text = "Test_alim"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'MisuraCJC_cal
        '
        Me.MisuraCJC_cal.Location = New System.Drawing.Point(286, 96)
        Me.MisuraCJC_cal.Name = "MisuraCJC_cal"
        Me.MisuraCJC_cal.Size = New System.Drawing.Size(49, 20)
        Me.MisuraCJC_cal.TabIndex = 28
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(209, 92)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(71, 28)
        Me.Button5.TabIndex = 27
        Me.Button5.Text = "Misura_temp"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'misura_calibratore
        '
        Me.misura_calibratore.Location = New System.Drawing.Point(133, 96)
        Me.misura_calibratore.Name = "misura_calibratore"
        Me.misura_calibratore.Size = New System.Drawing.Size(70, 20)
        Me.misura_calibratore.TabIndex = 26
        '
        'sel_cal
        '
        Me.sel_cal.FormattingEnabled = True
        Me.sel_cal.Location = New System.Drawing.Point(71, 96)
        Me.sel_cal.Name = "sel_cal"
        Me.sel_cal.Size = New System.Drawing.Size(56, 21)
        Me.sel_cal.TabIndex = 25
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(6, 92)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(59, 28)
        Me.Button4.TabIndex = 24
        Me.Button4.Text = "Test_cal"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(300, 24)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(61, 28)
        Me.Button3.TabIndex = 23
        Me.Button3.Text = "Start_mul"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'select_chan
        '
        Me.select_chan.FormattingEnabled = True
        Me.select_chan.Location = New System.Drawing.Point(100, 62)
        Me.select_chan.Name = "select_chan"
        Me.select_chan.Size = New System.Drawing.Size(56, 21)
        Me.select_chan.TabIndex = 22
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(6, 58)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(72, 28)
        Me.Button2.TabIndex = 21
        Me.Button2.Text = "Test_switch"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'tipo_out
        '
        Me.tipo_out.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tipo_out.FormattingEnabled = True
        Me.tipo_out.Location = New System.Drawing.Point(162, 28)
        Me.tipo_out.Name = "tipo_out"
        Me.tipo_out.Size = New System.Drawing.Size(59, 20)
        Me.tipo_out.TabIndex = 20
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(227, 28)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(69, 20)
        Me.TextBox1.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(6, 24)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 28)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Test_multimetro"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Seriale_multimetro
        '
        '
        'Seriale_switch
        '
        '
        'Seriale_calibratore
        '
        '
        'Serialealimentatore
        '
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(327, 12)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(56, 26)
        Me.Button7.TabIndex = 21
        Me.Button7.Text = "Leggi"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Tara_log
        '
        Me.Tara_log.Location = New System.Drawing.Point(12, 593)
        Me.Tara_log.Multiline = True
        Me.Tara_log.Name = "Tara_log"
        Me.Tara_log.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Tara_log.Size = New System.Drawing.Size(604, 185)
        Me.Tara_log.TabIndex = 22
        '
        'scelta_calys1200
        '
        Me.scelta_calys1200.AutoSize = True
        Me.scelta_calys1200.Location = New System.Drawing.Point(148, 30)
        Me.scelta_calys1200.Name = "scelta_calys1200"
        Me.scelta_calys1200.Size = New System.Drawing.Size(75, 17)
        Me.scelta_calys1200.TabIndex = 87
        Me.scelta_calys1200.Text = "Calys1200"
        Me.scelta_calys1200.UseVisualStyleBackColor = True
        '
        'scelta_mcal200
        '
        Me.scelta_mcal200.AutoSize = True
        Me.scelta_mcal200.Location = New System.Drawing.Point(148, 7)
        Me.scelta_mcal200.Name = "scelta_mcal200"
        Me.scelta_mcal200.Size = New System.Drawing.Size(84, 17)
        Me.scelta_mcal200.TabIndex = 86
        Me.scelta_mcal200.Text = "Microcal200"
        Me.scelta_mcal200.UseVisualStyleBackColor = True
        '
        'selezione_cliente
        '
        Me.selezione_cliente.FormattingEnabled = True
        Me.selezione_cliente.Location = New System.Drawing.Point(491, 16)
        Me.selezione_cliente.Name = "selezione_cliente"
        Me.selezione_cliente.Size = New System.Drawing.Size(86, 21)
        Me.selezione_cliente.TabIndex = 88
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(389, 19)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(96, 13)
        Me.Label30.TabIndex = 136
        Me.Label30.Text = "Selezionare cliente"
        '
        'set_stringa_prog
        '
        Me.set_stringa_prog.Location = New System.Drawing.Point(628, 12)
        Me.set_stringa_prog.Name = "set_stringa_prog"
        Me.set_stringa_prog.Size = New System.Drawing.Size(88, 26)
        Me.set_stringa_prog.TabIndex = 137
        Me.set_stringa_prog.Text = "Set Stringa <:-)"
        Me.set_stringa_prog.UseVisualStyleBackColor = True
        '
        'set_nome_pezzo_3000
        '
        Me.set_nome_pezzo_3000.Location = New System.Drawing.Point(727, 12)
        Me.set_nome_pezzo_3000.Name = "set_nome_pezzo_3000"
        Me.set_nome_pezzo_3000.Size = New System.Drawing.Size(99, 26)
        Me.set_nome_pezzo_3000.TabIndex = 138
        Me.set_nome_pezzo_3000.Text = "Set nome pezzo"
        Me.set_nome_pezzo_3000.UseVisualStyleBackColor = True
        '
        'set_rampa
        '
        Me.set_rampa.Location = New System.Drawing.Point(835, 12)
        Me.set_rampa.Name = "set_rampa"
        Me.set_rampa.Size = New System.Drawing.Size(99, 26)
        Me.set_rampa.TabIndex = 139
        Me.set_rampa.Text = "Set Test Rampa"
        Me.set_rampa.UseVisualStyleBackColor = True
        '
        'cmb_com_mcal
        '
        Me.cmb_com_mcal.FormattingEnabled = True
        Me.cmb_com_mcal.Location = New System.Drawing.Point(238, 3)
        Me.cmb_com_mcal.Name = "cmb_com_mcal"
        Me.cmb_com_mcal.Size = New System.Drawing.Size(74, 21)
        Me.cmb_com_mcal.TabIndex = 140
        '
        'cmb_com_calys
        '
        Me.cmb_com_calys.FormattingEnabled = True
        Me.cmb_com_calys.Location = New System.Drawing.Point(238, 26)
        Me.cmb_com_calys.Name = "cmb_com_calys"
        Me.cmb_com_calys.Size = New System.Drawing.Size(74, 21)
        Me.cmb_com_calys.TabIndex = 141
        '
        'Button11
        '
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Location = New System.Drawing.Point(974, 12)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(79, 19)
        Me.Button11.TabIndex = 142
        Me.Button11.Text = "Accendi pezzo"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.Location = New System.Drawing.Point(974, 35)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(79, 19)
        Me.Button12.TabIndex = 143
        Me.Button12.Text = "Spegni pezzo"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Group_MSC
        '
        Me.Group_MSC.Controls.Add(Me.txt_val_calc)
        Me.Group_MSC.Controls.Add(Me.Label47)
        Me.Group_MSC.Controls.Add(Me.txt_vexc)
        Me.Group_MSC.Controls.Add(Me.Label46)
        Me.Group_MSC.Controls.Add(Me.txt_mis)
        Me.Group_MSC.Controls.Add(Me.Label44)
        Me.Group_MSC.Controls.Add(Me.btn_calcolo)
        Me.Group_MSC.Controls.Add(Me.Set_valore_MSC)
        Me.Group_MSC.Controls.Add(Me.Chiudi_COM_MSC)
        Me.Group_MSC.Controls.Add(Me.Apri_COM_MSC)
        Me.Group_MSC.Controls.Add(Me.Label39)
        Me.Group_MSC.Controls.Add(Me.cmb_com_MSC)
        Me.Group_MSC.Controls.Add(Me.Set_MSC)
        Me.Group_MSC.Controls.Add(Me.txt_sens_MSC)
        Me.Group_MSC.Controls.Add(Me.Label37)
        Me.Group_MSC.Controls.Add(Me.txt_inp_MSC)
        Me.Group_MSC.Controls.Add(Me.Label36)
        Me.Group_MSC.Location = New System.Drawing.Point(622, 768)
        Me.Group_MSC.Name = "Group_MSC"
        Me.Group_MSC.Size = New System.Drawing.Size(519, 136)
        Me.Group_MSC.TabIndex = 144
        Me.Group_MSC.TabStop = False
        Me.Group_MSC.Text = "Configurazione MSC"
        '
        'txt_val_calc
        '
        Me.txt_val_calc.Location = New System.Drawing.Point(330, 104)
        Me.txt_val_calc.Name = "txt_val_calc"
        Me.txt_val_calc.Size = New System.Drawing.Size(56, 20)
        Me.txt_val_calc.TabIndex = 155
        Me.txt_val_calc.Text = "0"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(260, 107)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(60, 13)
        Me.Label47.TabIndex = 154
        Me.Label47.Text = "mV/V reale"
        '
        'txt_vexc
        '
        Me.txt_vexc.Location = New System.Drawing.Point(330, 78)
        Me.txt_vexc.Name = "txt_vexc"
        Me.txt_vexc.Size = New System.Drawing.Size(56, 20)
        Me.txt_vexc.TabIndex = 153
        Me.txt_vexc.Text = "5"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(286, 81)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(31, 13)
        Me.Label46.TabIndex = 152
        Me.Label46.Text = "Vexc"
        '
        'txt_mis
        '
        Me.txt_mis.Location = New System.Drawing.Point(330, 52)
        Me.txt_mis.Name = "txt_mis"
        Me.txt_mis.Size = New System.Drawing.Size(56, 20)
        Me.txt_mis.TabIndex = 151
        Me.txt_mis.Text = "0"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(286, 55)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(38, 13)
        Me.Label44.TabIndex = 149
        Me.Label44.Text = "Misura"
        '
        'btn_calcolo
        '
        Me.btn_calcolo.Location = New System.Drawing.Point(412, 55)
        Me.btn_calcolo.Name = "btn_calcolo"
        Me.btn_calcolo.Size = New System.Drawing.Size(78, 37)
        Me.btn_calcolo.TabIndex = 147
        Me.btn_calcolo.Text = "Calcolo valore letto"
        Me.btn_calcolo.UseVisualStyleBackColor = True
        '
        'Set_valore_MSC
        '
        Me.Set_valore_MSC.Location = New System.Drawing.Point(170, 82)
        Me.Set_valore_MSC.Name = "Set_valore_MSC"
        Me.Set_valore_MSC.Size = New System.Drawing.Size(78, 36)
        Me.Set_valore_MSC.TabIndex = 146
        Me.Set_valore_MSC.Text = "Set valore MSC"
        Me.Set_valore_MSC.UseVisualStyleBackColor = True
        '
        'Chiudi_COM_MSC
        '
        Me.Chiudi_COM_MSC.Location = New System.Drawing.Point(258, 18)
        Me.Chiudi_COM_MSC.Name = "Chiudi_COM_MSC"
        Me.Chiudi_COM_MSC.Size = New System.Drawing.Size(78, 21)
        Me.Chiudi_COM_MSC.TabIndex = 145
        Me.Chiudi_COM_MSC.Text = "Chiudi COM"
        Me.Chiudi_COM_MSC.UseVisualStyleBackColor = True
        '
        'Apri_COM_MSC
        '
        Me.Apri_COM_MSC.Location = New System.Drawing.Point(170, 18)
        Me.Apri_COM_MSC.Name = "Apri_COM_MSC"
        Me.Apri_COM_MSC.Size = New System.Drawing.Size(78, 21)
        Me.Apri_COM_MSC.TabIndex = 144
        Me.Apri_COM_MSC.Text = "Apri COM"
        Me.Apri_COM_MSC.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(7, 22)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(53, 13)
        Me.Label39.TabIndex = 143
        Me.Label39.Text = "COM Port"
        '
        'cmb_com_MSC
        '
        Me.cmb_com_MSC.FormattingEnabled = True
        Me.cmb_com_MSC.Location = New System.Drawing.Point(66, 19)
        Me.cmb_com_MSC.Name = "cmb_com_MSC"
        Me.cmb_com_MSC.Size = New System.Drawing.Size(74, 21)
        Me.cmb_com_MSC.TabIndex = 142
        '
        'Set_MSC
        '
        Me.Set_MSC.Location = New System.Drawing.Point(170, 51)
        Me.Set_MSC.Name = "Set_MSC"
        Me.Set_MSC.Size = New System.Drawing.Size(78, 21)
        Me.Set_MSC.TabIndex = 90
        Me.Set_MSC.Text = "Set tipo in"
        Me.Set_MSC.UseVisualStyleBackColor = True
        '
        'txt_sens_MSC
        '
        Me.txt_sens_MSC.Location = New System.Drawing.Point(100, 91)
        Me.txt_sens_MSC.Name = "txt_sens_MSC"
        Me.txt_sens_MSC.Size = New System.Drawing.Size(56, 20)
        Me.txt_sens_MSC.TabIndex = 88
        Me.txt_sens_MSC.Text = "0"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(68, 94)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(34, 13)
        Me.Label37.TabIndex = 86
        Me.Label37.Text = "mV/V"
        '
        'txt_inp_MSC
        '
        Me.txt_inp_MSC.FormattingEnabled = True
        Me.txt_inp_MSC.Location = New System.Drawing.Point(66, 51)
        Me.txt_inp_MSC.Name = "txt_inp_MSC"
        Me.txt_inp_MSC.Size = New System.Drawing.Size(90, 21)
        Me.txt_inp_MSC.TabIndex = 85
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(6, 55)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(55, 13)
        Me.Label36.TabIndex = 84
        Me.Label36.Text = "Tipo Input"
        '
        'Seriale_MSC
        '
        '
        'Txt_query_MSC
        '
        Me.Txt_query_MSC.Location = New System.Drawing.Point(12, 800)
        Me.Txt_query_MSC.Multiline = True
        Me.Txt_query_MSC.Name = "Txt_query_MSC"
        Me.Txt_query_MSC.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Txt_query_MSC.Size = New System.Drawing.Size(272, 104)
        Me.Txt_query_MSC.TabIndex = 145
        '
        'txt_response_MSC
        '
        Me.txt_response_MSC.Location = New System.Drawing.Point(344, 800)
        Me.txt_response_MSC.Multiline = True
        Me.txt_response_MSC.Name = "txt_response_MSC"
        Me.txt_response_MSC.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_response_MSC.Size = New System.Drawing.Size(272, 104)
        Me.txt_response_MSC.TabIndex = 146
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(9, 784)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(82, 13)
        Me.Label42.TabIndex = 147
        Me.Label42.Text = "Domanda_MSC"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(344, 784)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(77, 13)
        Me.Label43.TabIndex = 148
        Me.Label43.Text = "Risposta_MSC"
        '
        'Seriale_additel
        '
        '
        'cmb_com_additel
        '
        Me.cmb_com_additel.FormattingEnabled = True
        Me.cmb_com_additel.Location = New System.Drawing.Point(238, 50)
        Me.cmb_com_additel.Name = "cmb_com_additel"
        Me.cmb_com_additel.Size = New System.Drawing.Size(74, 21)
        Me.cmb_com_additel.TabIndex = 204
        '
        'scelta_additel
        '
        Me.scelta_additel.AutoSize = True
        Me.scelta_additel.Location = New System.Drawing.Point(148, 52)
        Me.scelta_additel.Name = "scelta_additel"
        Me.scelta_additel.Size = New System.Drawing.Size(86, 17)
        Me.scelta_additel.TabIndex = 203
        Me.scelta_additel.Text = "Additel 221A"
        Me.scelta_additel.UseVisualStyleBackColor = True
        '
        'Taratura
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1149, 909)
        Me.Controls.Add(Me.cmb_com_additel)
        Me.Controls.Add(Me.scelta_additel)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.txt_response_MSC)
        Me.Controls.Add(Me.Txt_query_MSC)
        Me.Controls.Add(Me.Group_MSC)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.cmb_com_calys)
        Me.Controls.Add(Me.cmb_com_mcal)
        Me.Controls.Add(Me.set_rampa)
        Me.Controls.Add(Me.set_nome_pezzo_3000)
        Me.Controls.Add(Me.set_stringa_prog)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.selezione_cliente)
        Me.Controls.Add(Me.scelta_calys1200)
        Me.Controls.Add(Me.scelta_mcal200)
        Me.Controls.Add(Me.Tara_log)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.ver_strum)
        Me.Controls.Add(Me.Sel_taratura)
        Me.Controls.Add(Me.Tarat_man)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Taratura"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Taratura"
        Me.Tarat_man.ResumeLayout(False)
        Me.Tarat_man.PerformLayout()
        CType(Me.offset_UpDownhi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.offset_UpDownlow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ver_strum.ResumeLayout(False)
        Me.ver_strum.PerformLayout()
        Me.Group_MSC.ResumeLayout(False)
        Me.Group_MSC.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
