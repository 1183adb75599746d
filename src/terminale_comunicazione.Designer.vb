Partial Class terminale_comunicazione
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
     Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(terminale_comunicazione))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.addr = New System.Windows.Forms.TextBox()
        Me.st_l = New System.Windows.Forms.TextBox()
        Me.st_h = New System.Windows.Forms.TextBox()
        Me.nreg_l = New System.Windows.Forms.TextBox()
        Me.n_reg_h = New System.Windows.Forms.TextBox()
        Me.crc1_value = New System.Windows.Forms.TextBox()
        Me.crc2_value = New System.Windows.Forms.TextBox()
        Me.send_term = New System.Windows.Forms.Button()
        Me.Panel_multi = New System.Windows.Forms.Panel()
        Me.cmb_type_31 = New System.Windows.Forms.ComboBox()
        Me.cmb_type_30 = New System.Windows.Forms.ComboBox()
        Me.cmb_type_15 = New System.Windows.Forms.ComboBox()
        Me.cmb_type_14 = New System.Windows.Forms.ComboBox()
        Me.cmb_type_29 = New System.Windows.Forms.ComboBox()
        Me.cmb_type_28 = New System.Windows.Forms.ComboBox()
        Me.cmb_type_13 = New System.Windows.Forms.ComboBox()
        Me.cmb_type_12 = New System.Windows.Forms.ComboBox()
        Me.cmb_type_27 = New System.Windows.Forms.ComboBox()
        Me.cmb_type_26 = New System.Windows.Forms.ComboBox()
        Me.cmb_type_11 = New System.Windows.Forms.ComboBox()
        Me.cmb_type_10 = New System.Windows.Forms.ComboBox()
        Me.cmb_type_25 = New System.Windows.Forms.ComboBox()
        Me.cmb_type_24 = New System.Windows.Forms.ComboBox()
        Me.cmb_type_9 = New System.Windows.Forms.ComboBox()
        Me.cmb_type_8 = New System.Windows.Forms.ComboBox()
        Me.cmb_type_23 = New System.Windows.Forms.ComboBox()
        Me.cmb_type_22 = New System.Windows.Forms.ComboBox()
        Me.cmb_type_7 = New System.Windows.Forms.ComboBox()
        Me.cmb_type_6 = New System.Windows.Forms.ComboBox()
        Me.cmb_type_21 = New System.Windows.Forms.ComboBox()
        Me.cmb_type_20 = New System.Windows.Forms.ComboBox()
        Me.cmb_type_5 = New System.Windows.Forms.ComboBox()
        Me.cmb_type_4 = New System.Windows.Forms.ComboBox()
        Me.cmb_type_19 = New System.Windows.Forms.ComboBox()
        Me.cmb_type_18 = New System.Windows.Forms.ComboBox()
        Me.cmb_type_3 = New System.Windows.Forms.ComboBox()
        Me.cmb_type_2 = New System.Windows.Forms.ComboBox()
        Me.cmb_type_17 = New System.Windows.Forms.ComboBox()
        Me.cmb_type_16 = New System.Windows.Forms.ComboBox()
        Me.cmb_type_1 = New System.Windows.Forms.ComboBox()
        Me.cmb_type_0 = New System.Windows.Forms.ComboBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.bite31 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.bite30 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.bite29 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.bite28 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.bite27 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.bite26 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.bite25 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.bite24 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.bite23 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.bite22 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.bite21 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.bite20 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.bite19 = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.bite18 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.bite17 = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.bite16 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.bite15 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.bite14 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.bite13 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.bite12 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.bite11 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.bite10 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.bite9 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.bite8 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.bite7 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.bite6 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.bite5 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.bite4 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.bite3 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.bite2 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.bite1 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.bite0 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cnt = New System.Windows.Forms.TextBox()
        Me.start_comm = New System.Windows.Forms.Button()
        Me.lrc_value = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Sel_funz_combo = New System.Windows.Forms.ComboBox()
        Me.start_r = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.numero_r = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.chk_tercom_stop_err = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.B_coil_off = New System.Windows.Forms.Button()
        Me.B_coil_on = New System.Windows.Forms.Button()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.numero_c = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.numero_r_w23 = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.start_r_w23 = New System.Windows.Forms.TextBox()
        Me.Gr_test_reg = New System.Windows.Forms.GroupBox()
        Me.set_rampa = New System.Windows.Forms.Button()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.txt_incr = New System.Windows.Forms.TextBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.txt_v_cal = New System.Windows.Forms.TextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.delay_test = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.end_test = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.st_test = New System.Windows.Forms.TextBox()
        Me.Panello_calcolatore = New System.Windows.Forms.Panel()
        Me.btn_copia_byte = New System.Windows.Forms.Button()
        Me.b_conv_bite_float = New System.Windows.Forms.Button()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Mant_h_float = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Mant_m_float = New System.Windows.Forms.TextBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.b_conv_float_bite = New System.Windows.Forms.Button()
        Me.Mant_l_float = New System.Windows.Forms.TextBox()
        Me.exp_float = New System.Windows.Forms.TextBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Valore_float_reg = New System.Windows.Forms.TextBox()
        Me.b_conv_int_bite = New System.Windows.Forms.Button()
        Me.parte_h_reg_int = New System.Windows.Forms.TextBox()
        Me.parte_low_reg_int = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.val_int_reg = New System.Windows.Forms.TextBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.val_sub_func = New System.Windows.Forms.TextBox()
        Me.btn_set = New System.Windows.Forms.Button()
        Me.btn_set_same = New System.Windows.Forms.Button()
        Me.Panel_multi.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Gr_test_reg.SuspendLayout()
        Me.Panello_calcolatore.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(98, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Address"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(96, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Function"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(530, 142)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(25, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "St_l"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(527, 114)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "St_h"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(530, 197)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "N_l"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(528, 170)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(27, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "N_h"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(521, 23)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "CRC1"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(521, 54)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 13)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "CRC2"
        '
        'addr
        '
        Me.addr.Location = New System.Drawing.Point(149, 20)
        Me.addr.Name = "addr"
        Me.addr.Size = New System.Drawing.Size(65, 20)
        Me.addr.TabIndex = 9
        Me.addr.Text = "0"
        '
        'st_l
        '
        Me.st_l.Location = New System.Drawing.Point(566, 139)
        Me.st_l.Name = "st_l"
        Me.st_l.Size = New System.Drawing.Size(65, 20)
        Me.st_l.TabIndex = 11
        Me.st_l.Text = "0"
        '
        'st_h
        '
        Me.st_h.Location = New System.Drawing.Point(566, 111)
        Me.st_h.Name = "st_h"
        Me.st_h.Size = New System.Drawing.Size(65, 20)
        Me.st_h.TabIndex = 12
        Me.st_h.Text = "0"
        '
        'nreg_l
        '
        Me.nreg_l.Location = New System.Drawing.Point(566, 190)
        Me.nreg_l.Name = "nreg_l"
        Me.nreg_l.Size = New System.Drawing.Size(65, 20)
        Me.nreg_l.TabIndex = 13
        Me.nreg_l.Text = "0"
        '
        'n_reg_h
        '
        Me.n_reg_h.Location = New System.Drawing.Point(566, 163)
        Me.n_reg_h.Name = "n_reg_h"
        Me.n_reg_h.Size = New System.Drawing.Size(65, 20)
        Me.n_reg_h.TabIndex = 14
        Me.n_reg_h.Text = "0"
        '
        'crc1_value
        '
        Me.crc1_value.Enabled = False
        Me.crc1_value.Location = New System.Drawing.Point(566, 20)
        Me.crc1_value.Name = "crc1_value"
        Me.crc1_value.Size = New System.Drawing.Size(55, 20)
        Me.crc1_value.TabIndex = 16
        '
        'crc2_value
        '
        Me.crc2_value.Enabled = False
        Me.crc2_value.Location = New System.Drawing.Point(566, 47)
        Me.crc2_value.Name = "crc2_value"
        Me.crc2_value.Size = New System.Drawing.Size(55, 20)
        Me.crc2_value.TabIndex = 17
        '
        'send_term
        '
        Me.send_term.Location = New System.Drawing.Point(670, 23)
        Me.send_term.Name = "send_term"
        Me.send_term.Size = New System.Drawing.Size(114, 23)
        Me.send_term.TabIndex = 19
        Me.send_term.Text = "Send"
        Me.send_term.UseVisualStyleBackColor = True
        '
        'Panel_multi
        '
        Me.Panel_multi.Controls.Add(Me.cmb_type_31)
        Me.Panel_multi.Controls.Add(Me.cmb_type_30)
        Me.Panel_multi.Controls.Add(Me.cmb_type_15)
        Me.Panel_multi.Controls.Add(Me.cmb_type_14)
        Me.Panel_multi.Controls.Add(Me.cmb_type_29)
        Me.Panel_multi.Controls.Add(Me.cmb_type_28)
        Me.Panel_multi.Controls.Add(Me.cmb_type_13)
        Me.Panel_multi.Controls.Add(Me.cmb_type_12)
        Me.Panel_multi.Controls.Add(Me.cmb_type_27)
        Me.Panel_multi.Controls.Add(Me.cmb_type_26)
        Me.Panel_multi.Controls.Add(Me.cmb_type_11)
        Me.Panel_multi.Controls.Add(Me.cmb_type_10)
        Me.Panel_multi.Controls.Add(Me.cmb_type_25)
        Me.Panel_multi.Controls.Add(Me.cmb_type_24)
        Me.Panel_multi.Controls.Add(Me.cmb_type_9)
        Me.Panel_multi.Controls.Add(Me.cmb_type_8)
        Me.Panel_multi.Controls.Add(Me.cmb_type_23)
        Me.Panel_multi.Controls.Add(Me.cmb_type_22)
        Me.Panel_multi.Controls.Add(Me.cmb_type_7)
        Me.Panel_multi.Controls.Add(Me.cmb_type_6)
        Me.Panel_multi.Controls.Add(Me.cmb_type_21)
        Me.Panel_multi.Controls.Add(Me.cmb_type_20)
        Me.Panel_multi.Controls.Add(Me.cmb_type_5)
        Me.Panel_multi.Controls.Add(Me.cmb_type_4)
        Me.Panel_multi.Controls.Add(Me.cmb_type_19)
        Me.Panel_multi.Controls.Add(Me.cmb_type_18)
        Me.Panel_multi.Controls.Add(Me.cmb_type_3)
        Me.Panel_multi.Controls.Add(Me.cmb_type_2)
        Me.Panel_multi.Controls.Add(Me.cmb_type_17)
        Me.Panel_multi.Controls.Add(Me.cmb_type_16)
        Me.Panel_multi.Controls.Add(Me.cmb_type_1)
        Me.Panel_multi.Controls.Add(Me.cmb_type_0)
        Me.Panel_multi.Controls.Add(Me.Label46)
        Me.Panel_multi.Controls.Add(Me.bite31)
        Me.Panel_multi.Controls.Add(Me.Label26)
        Me.Panel_multi.Controls.Add(Me.bite30)
        Me.Panel_multi.Controls.Add(Me.Label27)
        Me.Panel_multi.Controls.Add(Me.bite29)
        Me.Panel_multi.Controls.Add(Me.Label28)
        Me.Panel_multi.Controls.Add(Me.bite28)
        Me.Panel_multi.Controls.Add(Me.Label29)
        Me.Panel_multi.Controls.Add(Me.bite27)
        Me.Panel_multi.Controls.Add(Me.Label30)
        Me.Panel_multi.Controls.Add(Me.bite26)
        Me.Panel_multi.Controls.Add(Me.Label31)
        Me.Panel_multi.Controls.Add(Me.bite25)
        Me.Panel_multi.Controls.Add(Me.Label32)
        Me.Panel_multi.Controls.Add(Me.bite24)
        Me.Panel_multi.Controls.Add(Me.Label33)
        Me.Panel_multi.Controls.Add(Me.bite23)
        Me.Panel_multi.Controls.Add(Me.Label34)
        Me.Panel_multi.Controls.Add(Me.bite22)
        Me.Panel_multi.Controls.Add(Me.Label35)
        Me.Panel_multi.Controls.Add(Me.bite21)
        Me.Panel_multi.Controls.Add(Me.Label36)
        Me.Panel_multi.Controls.Add(Me.bite20)
        Me.Panel_multi.Controls.Add(Me.Label37)
        Me.Panel_multi.Controls.Add(Me.bite19)
        Me.Panel_multi.Controls.Add(Me.Label38)
        Me.Panel_multi.Controls.Add(Me.bite18)
        Me.Panel_multi.Controls.Add(Me.Label39)
        Me.Panel_multi.Controls.Add(Me.bite17)
        Me.Panel_multi.Controls.Add(Me.Label40)
        Me.Panel_multi.Controls.Add(Me.bite16)
        Me.Panel_multi.Controls.Add(Me.Label41)
        Me.Panel_multi.Controls.Add(Me.bite15)
        Me.Panel_multi.Controls.Add(Me.Label18)
        Me.Panel_multi.Controls.Add(Me.bite14)
        Me.Panel_multi.Controls.Add(Me.Label19)
        Me.Panel_multi.Controls.Add(Me.bite13)
        Me.Panel_multi.Controls.Add(Me.Label20)
        Me.Panel_multi.Controls.Add(Me.bite12)
        Me.Panel_multi.Controls.Add(Me.Label21)
        Me.Panel_multi.Controls.Add(Me.bite11)
        Me.Panel_multi.Controls.Add(Me.Label22)
        Me.Panel_multi.Controls.Add(Me.bite10)
        Me.Panel_multi.Controls.Add(Me.Label23)
        Me.Panel_multi.Controls.Add(Me.bite9)
        Me.Panel_multi.Controls.Add(Me.Label24)
        Me.Panel_multi.Controls.Add(Me.bite8)
        Me.Panel_multi.Controls.Add(Me.Label25)
        Me.Panel_multi.Controls.Add(Me.bite7)
        Me.Panel_multi.Controls.Add(Me.Label16)
        Me.Panel_multi.Controls.Add(Me.bite6)
        Me.Panel_multi.Controls.Add(Me.Label17)
        Me.Panel_multi.Controls.Add(Me.bite5)
        Me.Panel_multi.Controls.Add(Me.Label14)
        Me.Panel_multi.Controls.Add(Me.bite4)
        Me.Panel_multi.Controls.Add(Me.Label15)
        Me.Panel_multi.Controls.Add(Me.bite3)
        Me.Panel_multi.Controls.Add(Me.Label12)
        Me.Panel_multi.Controls.Add(Me.bite2)
        Me.Panel_multi.Controls.Add(Me.Label13)
        Me.Panel_multi.Controls.Add(Me.bite1)
        Me.Panel_multi.Controls.Add(Me.Label11)
        Me.Panel_multi.Controls.Add(Me.bite0)
        Me.Panel_multi.Controls.Add(Me.Label10)
        Me.Panel_multi.Controls.Add(Me.Label7)
        Me.Panel_multi.Controls.Add(Me.cnt)
        Me.Panel_multi.Location = New System.Drawing.Point(79, 326)
        Me.Panel_multi.Name = "Panel_multi"
        Me.Panel_multi.Size = New System.Drawing.Size(1197, 251)
        Me.Panel_multi.TabIndex = 20
        '
        'cmb_type_31
        '
        Me.cmb_type_31.FormattingEnabled = True
        Me.cmb_type_31.Location = New System.Drawing.Point(1073, 219)
        Me.cmb_type_31.Name = "cmb_type_31"
        Me.cmb_type_31.Size = New System.Drawing.Size(121, 21)
        Me.cmb_type_31.TabIndex = 114
        '
        'cmb_type_30
        '
        Me.cmb_type_30.FormattingEnabled = True
        Me.cmb_type_30.Location = New System.Drawing.Point(779, 219)
        Me.cmb_type_30.Name = "cmb_type_30"
        Me.cmb_type_30.Size = New System.Drawing.Size(121, 21)
        Me.cmb_type_30.TabIndex = 113
        '
        'cmb_type_15
        '
        Me.cmb_type_15.FormattingEnabled = True
        Me.cmb_type_15.Location = New System.Drawing.Point(480, 220)
        Me.cmb_type_15.Name = "cmb_type_15"
        Me.cmb_type_15.Size = New System.Drawing.Size(121, 21)
        Me.cmb_type_15.TabIndex = 112
        '
        'cmb_type_14
        '
        Me.cmb_type_14.FormattingEnabled = True
        Me.cmb_type_14.Location = New System.Drawing.Point(188, 220)
        Me.cmb_type_14.Name = "cmb_type_14"
        Me.cmb_type_14.Size = New System.Drawing.Size(121, 21)
        Me.cmb_type_14.TabIndex = 111
        '
        'cmb_type_29
        '
        Me.cmb_type_29.FormattingEnabled = True
        Me.cmb_type_29.Location = New System.Drawing.Point(1073, 194)
        Me.cmb_type_29.Name = "cmb_type_29"
        Me.cmb_type_29.Size = New System.Drawing.Size(121, 21)
        Me.cmb_type_29.TabIndex = 110
        '
        'cmb_type_28
        '
        Me.cmb_type_28.FormattingEnabled = True
        Me.cmb_type_28.Location = New System.Drawing.Point(779, 193)
        Me.cmb_type_28.Name = "cmb_type_28"
        Me.cmb_type_28.Size = New System.Drawing.Size(121, 21)
        Me.cmb_type_28.TabIndex = 109
        '
        'cmb_type_13
        '
        Me.cmb_type_13.FormattingEnabled = True
        Me.cmb_type_13.Location = New System.Drawing.Point(480, 194)
        Me.cmb_type_13.Name = "cmb_type_13"
        Me.cmb_type_13.Size = New System.Drawing.Size(121, 21)
        Me.cmb_type_13.TabIndex = 108
        '
        'cmb_type_12
        '
        Me.cmb_type_12.FormattingEnabled = True
        Me.cmb_type_12.Location = New System.Drawing.Point(188, 194)
        Me.cmb_type_12.Name = "cmb_type_12"
        Me.cmb_type_12.Size = New System.Drawing.Size(121, 21)
        Me.cmb_type_12.TabIndex = 107
        '
        'cmb_type_27
        '
        Me.cmb_type_27.FormattingEnabled = True
        Me.cmb_type_27.Location = New System.Drawing.Point(1073, 168)
        Me.cmb_type_27.Name = "cmb_type_27"
        Me.cmb_type_27.Size = New System.Drawing.Size(121, 21)
        Me.cmb_type_27.TabIndex = 106
        '
        'cmb_type_26
        '
        Me.cmb_type_26.FormattingEnabled = True
        Me.cmb_type_26.Location = New System.Drawing.Point(779, 167)
        Me.cmb_type_26.Name = "cmb_type_26"
        Me.cmb_type_26.Size = New System.Drawing.Size(121, 21)
        Me.cmb_type_26.TabIndex = 105
        '
        'cmb_type_11
        '
        Me.cmb_type_11.FormattingEnabled = True
        Me.cmb_type_11.Location = New System.Drawing.Point(480, 167)
        Me.cmb_type_11.Name = "cmb_type_11"
        Me.cmb_type_11.Size = New System.Drawing.Size(121, 21)
        Me.cmb_type_11.TabIndex = 104
        '
        'cmb_type_10
        '
        Me.cmb_type_10.FormattingEnabled = True
        Me.cmb_type_10.Location = New System.Drawing.Point(188, 167)
        Me.cmb_type_10.Name = "cmb_type_10"
        Me.cmb_type_10.Size = New System.Drawing.Size(121, 21)
        Me.cmb_type_10.TabIndex = 103
        '
        'cmb_type_25
        '
        Me.cmb_type_25.FormattingEnabled = True
        Me.cmb_type_25.Location = New System.Drawing.Point(1073, 142)
        Me.cmb_type_25.Name = "cmb_type_25"
        Me.cmb_type_25.Size = New System.Drawing.Size(121, 21)
        Me.cmb_type_25.TabIndex = 102
        '
        'cmb_type_24
        '
        Me.cmb_type_24.FormattingEnabled = True
        Me.cmb_type_24.Location = New System.Drawing.Point(779, 141)
        Me.cmb_type_24.Name = "cmb_type_24"
        Me.cmb_type_24.Size = New System.Drawing.Size(121, 21)
        Me.cmb_type_24.TabIndex = 101
        '
        'cmb_type_9
        '
        Me.cmb_type_9.FormattingEnabled = True
        Me.cmb_type_9.Location = New System.Drawing.Point(480, 142)
        Me.cmb_type_9.Name = "cmb_type_9"
        Me.cmb_type_9.Size = New System.Drawing.Size(121, 21)
        Me.cmb_type_9.TabIndex = 100
        '
        'cmb_type_8
        '
        Me.cmb_type_8.FormattingEnabled = True
        Me.cmb_type_8.Location = New System.Drawing.Point(188, 142)
        Me.cmb_type_8.Name = "cmb_type_8"
        Me.cmb_type_8.Size = New System.Drawing.Size(121, 21)
        Me.cmb_type_8.TabIndex = 99
        '
        'cmb_type_23
        '
        Me.cmb_type_23.FormattingEnabled = True
        Me.cmb_type_23.Location = New System.Drawing.Point(1073, 116)
        Me.cmb_type_23.Name = "cmb_type_23"
        Me.cmb_type_23.Size = New System.Drawing.Size(121, 21)
        Me.cmb_type_23.TabIndex = 98
        '
        'cmb_type_22
        '
        Me.cmb_type_22.FormattingEnabled = True
        Me.cmb_type_22.Location = New System.Drawing.Point(779, 115)
        Me.cmb_type_22.Name = "cmb_type_22"
        Me.cmb_type_22.Size = New System.Drawing.Size(121, 21)
        Me.cmb_type_22.TabIndex = 97
        '
        'cmb_type_7
        '
        Me.cmb_type_7.FormattingEnabled = True
        Me.cmb_type_7.Location = New System.Drawing.Point(480, 116)
        Me.cmb_type_7.Name = "cmb_type_7"
        Me.cmb_type_7.Size = New System.Drawing.Size(121, 21)
        Me.cmb_type_7.TabIndex = 96
        '
        'cmb_type_6
        '
        Me.cmb_type_6.FormattingEnabled = True
        Me.cmb_type_6.Location = New System.Drawing.Point(188, 116)
        Me.cmb_type_6.Name = "cmb_type_6"
        Me.cmb_type_6.Size = New System.Drawing.Size(121, 21)
        Me.cmb_type_6.TabIndex = 95
        '
        'cmb_type_21
        '
        Me.cmb_type_21.FormattingEnabled = True
        Me.cmb_type_21.Location = New System.Drawing.Point(1073, 89)
        Me.cmb_type_21.Name = "cmb_type_21"
        Me.cmb_type_21.Size = New System.Drawing.Size(121, 21)
        Me.cmb_type_21.TabIndex = 94
        '
        'cmb_type_20
        '
        Me.cmb_type_20.FormattingEnabled = True
        Me.cmb_type_20.Location = New System.Drawing.Point(779, 89)
        Me.cmb_type_20.Name = "cmb_type_20"
        Me.cmb_type_20.Size = New System.Drawing.Size(121, 21)
        Me.cmb_type_20.TabIndex = 93
        '
        'cmb_type_5
        '
        Me.cmb_type_5.FormattingEnabled = True
        Me.cmb_type_5.Location = New System.Drawing.Point(480, 90)
        Me.cmb_type_5.Name = "cmb_type_5"
        Me.cmb_type_5.Size = New System.Drawing.Size(121, 21)
        Me.cmb_type_5.TabIndex = 92
        '
        'cmb_type_4
        '
        Me.cmb_type_4.FormattingEnabled = True
        Me.cmb_type_4.Location = New System.Drawing.Point(188, 90)
        Me.cmb_type_4.Name = "cmb_type_4"
        Me.cmb_type_4.Size = New System.Drawing.Size(121, 21)
        Me.cmb_type_4.TabIndex = 91
        '
        'cmb_type_19
        '
        Me.cmb_type_19.FormattingEnabled = True
        Me.cmb_type_19.Location = New System.Drawing.Point(1073, 64)
        Me.cmb_type_19.Name = "cmb_type_19"
        Me.cmb_type_19.Size = New System.Drawing.Size(121, 21)
        Me.cmb_type_19.TabIndex = 90
        '
        'cmb_type_18
        '
        Me.cmb_type_18.FormattingEnabled = True
        Me.cmb_type_18.Location = New System.Drawing.Point(779, 63)
        Me.cmb_type_18.Name = "cmb_type_18"
        Me.cmb_type_18.Size = New System.Drawing.Size(121, 21)
        Me.cmb_type_18.TabIndex = 89
        '
        'cmb_type_3
        '
        Me.cmb_type_3.FormattingEnabled = True
        Me.cmb_type_3.Location = New System.Drawing.Point(480, 64)
        Me.cmb_type_3.Name = "cmb_type_3"
        Me.cmb_type_3.Size = New System.Drawing.Size(121, 21)
        Me.cmb_type_3.TabIndex = 88
        '
        'cmb_type_2
        '
        Me.cmb_type_2.FormattingEnabled = True
        Me.cmb_type_2.Location = New System.Drawing.Point(188, 64)
        Me.cmb_type_2.Name = "cmb_type_2"
        Me.cmb_type_2.Size = New System.Drawing.Size(121, 21)
        Me.cmb_type_2.TabIndex = 87
        '
        'cmb_type_17
        '
        Me.cmb_type_17.FormattingEnabled = True
        Me.cmb_type_17.Location = New System.Drawing.Point(1073, 38)
        Me.cmb_type_17.Name = "cmb_type_17"
        Me.cmb_type_17.Size = New System.Drawing.Size(121, 21)
        Me.cmb_type_17.TabIndex = 86
        '
        'cmb_type_16
        '
        Me.cmb_type_16.FormattingEnabled = True
        Me.cmb_type_16.Location = New System.Drawing.Point(779, 38)
        Me.cmb_type_16.Name = "cmb_type_16"
        Me.cmb_type_16.Size = New System.Drawing.Size(121, 21)
        Me.cmb_type_16.TabIndex = 85
        '
        'cmb_type_1
        '
        Me.cmb_type_1.FormattingEnabled = True
        Me.cmb_type_1.Location = New System.Drawing.Point(480, 37)
        Me.cmb_type_1.Name = "cmb_type_1"
        Me.cmb_type_1.Size = New System.Drawing.Size(121, 21)
        Me.cmb_type_1.TabIndex = 84
        '
        'cmb_type_0
        '
        Me.cmb_type_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_type_0.FormattingEnabled = True
        Me.cmb_type_0.Location = New System.Drawing.Point(188, 37)
        Me.cmb_type_0.Name = "cmb_type_0"
        Me.cmb_type_0.Size = New System.Drawing.Size(121, 21)
        Me.cmb_type_0.TabIndex = 83
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(185, 15)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(44, 13)
        Me.Label46.TabIndex = 82
        Me.Label46.Text = "Counter"
        '
        'bite31
        '
        Me.bite31.Location = New System.Drawing.Point(957, 219)
        Me.bite31.Name = "bite31"
        Me.bite31.Size = New System.Drawing.Size(110, 20)
        Me.bite31.TabIndex = 81
        Me.bite31.Text = "0"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(900, 223)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(55, 13)
        Me.Label26.TabIndex = 80
        Me.Label26.Text = "Byte31 (L)"
        '
        'bite30
        '
        Me.bite30.Location = New System.Drawing.Point(662, 219)
        Me.bite30.Name = "bite30"
        Me.bite30.Size = New System.Drawing.Size(110, 20)
        Me.bite30.TabIndex = 79
        Me.bite30.Text = "0"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(602, 222)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(57, 13)
        Me.Label27.TabIndex = 78
        Me.Label27.Text = "Byte30 (H)"
        '
        'bite29
        '
        Me.bite29.Location = New System.Drawing.Point(957, 194)
        Me.bite29.Name = "bite29"
        Me.bite29.Size = New System.Drawing.Size(110, 20)
        Me.bite29.TabIndex = 77
        Me.bite29.Text = "0"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(900, 197)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(55, 13)
        Me.Label28.TabIndex = 76
        Me.Label28.Text = "Byte29 (L)"
        '
        'bite28
        '
        Me.bite28.Location = New System.Drawing.Point(662, 193)
        Me.bite28.Name = "bite28"
        Me.bite28.Size = New System.Drawing.Size(110, 20)
        Me.bite28.TabIndex = 75
        Me.bite28.Text = "0"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(602, 196)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(57, 13)
        Me.Label29.TabIndex = 74
        Me.Label29.Text = "Byte28 (H)"
        '
        'bite27
        '
        Me.bite27.Location = New System.Drawing.Point(957, 168)
        Me.bite27.Name = "bite27"
        Me.bite27.Size = New System.Drawing.Size(110, 20)
        Me.bite27.TabIndex = 73
        Me.bite27.Text = "0"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(900, 171)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(55, 13)
        Me.Label30.TabIndex = 72
        Me.Label30.Text = "Byte27 (L)"
        '
        'bite26
        '
        Me.bite26.Location = New System.Drawing.Point(662, 167)
        Me.bite26.Name = "bite26"
        Me.bite26.Size = New System.Drawing.Size(110, 20)
        Me.bite26.TabIndex = 71
        Me.bite26.Text = "0"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(602, 170)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(57, 13)
        Me.Label31.TabIndex = 70
        Me.Label31.Text = "Byte26 (H)"
        '
        'bite25
        '
        Me.bite25.Location = New System.Drawing.Point(957, 142)
        Me.bite25.Name = "bite25"
        Me.bite25.Size = New System.Drawing.Size(110, 20)
        Me.bite25.TabIndex = 69
        Me.bite25.Text = "0"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(900, 145)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(55, 13)
        Me.Label32.TabIndex = 68
        Me.Label32.Text = "Byte25 (L)"
        '
        'bite24
        '
        Me.bite24.Location = New System.Drawing.Point(662, 141)
        Me.bite24.Name = "bite24"
        Me.bite24.Size = New System.Drawing.Size(110, 20)
        Me.bite24.TabIndex = 67
        Me.bite24.Text = "0"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(602, 144)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(57, 13)
        Me.Label33.TabIndex = 66
        Me.Label33.Text = "Byte24 (H)"
        '
        'bite23
        '
        Me.bite23.Location = New System.Drawing.Point(957, 116)
        Me.bite23.Name = "bite23"
        Me.bite23.Size = New System.Drawing.Size(110, 20)
        Me.bite23.TabIndex = 65
        Me.bite23.Text = "0"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(900, 119)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(55, 13)
        Me.Label34.TabIndex = 64
        Me.Label34.Text = "Byte23 (L)"
        '
        'bite22
        '
        Me.bite22.Location = New System.Drawing.Point(662, 115)
        Me.bite22.Name = "bite22"
        Me.bite22.Size = New System.Drawing.Size(110, 20)
        Me.bite22.TabIndex = 63
        Me.bite22.Text = "0"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(602, 118)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(57, 13)
        Me.Label35.TabIndex = 62
        Me.Label35.Text = "Byte22 (H)"
        '
        'bite21
        '
        Me.bite21.Location = New System.Drawing.Point(957, 89)
        Me.bite21.Name = "bite21"
        Me.bite21.Size = New System.Drawing.Size(110, 20)
        Me.bite21.TabIndex = 61
        Me.bite21.Text = "0"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(900, 93)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(55, 13)
        Me.Label36.TabIndex = 60
        Me.Label36.Text = "Byte21 (L)"
        '
        'bite20
        '
        Me.bite20.Location = New System.Drawing.Point(662, 89)
        Me.bite20.Name = "bite20"
        Me.bite20.Size = New System.Drawing.Size(110, 20)
        Me.bite20.TabIndex = 59
        Me.bite20.Text = "0"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(602, 92)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(57, 13)
        Me.Label37.TabIndex = 58
        Me.Label37.Text = "Byte20 (H)"
        '
        'bite19
        '
        Me.bite19.Location = New System.Drawing.Point(957, 64)
        Me.bite19.Name = "bite19"
        Me.bite19.Size = New System.Drawing.Size(110, 20)
        Me.bite19.TabIndex = 57
        Me.bite19.Text = "0"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(900, 67)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(55, 13)
        Me.Label38.TabIndex = 56
        Me.Label38.Text = "Byte19 (L)"
        '
        'bite18
        '
        Me.bite18.Location = New System.Drawing.Point(662, 63)
        Me.bite18.Name = "bite18"
        Me.bite18.Size = New System.Drawing.Size(110, 20)
        Me.bite18.TabIndex = 55
        Me.bite18.Text = "0"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(602, 66)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(57, 13)
        Me.Label39.TabIndex = 54
        Me.Label39.Text = "Byte18 (H)"
        '
        'bite17
        '
        Me.bite17.Location = New System.Drawing.Point(957, 38)
        Me.bite17.Name = "bite17"
        Me.bite17.Size = New System.Drawing.Size(110, 20)
        Me.bite17.TabIndex = 53
        Me.bite17.Text = "0"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(900, 41)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(55, 13)
        Me.Label40.TabIndex = 52
        Me.Label40.Text = "Byte17 (L)"
        '
        'bite16
        '
        Me.bite16.Location = New System.Drawing.Point(662, 38)
        Me.bite16.Name = "bite16"
        Me.bite16.Size = New System.Drawing.Size(110, 20)
        Me.bite16.TabIndex = 51
        Me.bite16.Text = "0"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(602, 40)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(57, 13)
        Me.Label41.TabIndex = 50
        Me.Label41.Text = "Byte16 (H)"
        '
        'bite15
        '
        Me.bite15.Location = New System.Drawing.Point(364, 219)
        Me.bite15.Name = "bite15"
        Me.bite15.Size = New System.Drawing.Size(110, 20)
        Me.bite15.TabIndex = 49
        Me.bite15.Text = "0"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(309, 223)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(55, 13)
        Me.Label18.TabIndex = 48
        Me.Label18.Text = "Byte15 (L)"
        '
        'bite14
        '
        Me.bite14.Location = New System.Drawing.Point(74, 220)
        Me.bite14.Name = "bite14"
        Me.bite14.Size = New System.Drawing.Size(110, 20)
        Me.bite14.TabIndex = 47
        Me.bite14.Text = "0"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(19, 223)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(57, 13)
        Me.Label19.TabIndex = 46
        Me.Label19.Text = "Byte14 (H)"
        '
        'bite13
        '
        Me.bite13.Location = New System.Drawing.Point(364, 194)
        Me.bite13.Name = "bite13"
        Me.bite13.Size = New System.Drawing.Size(110, 20)
        Me.bite13.TabIndex = 45
        Me.bite13.Text = "0"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(309, 197)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(55, 13)
        Me.Label20.TabIndex = 44
        Me.Label20.Text = "Byte13 (L)"
        '
        'bite12
        '
        Me.bite12.Location = New System.Drawing.Point(74, 194)
        Me.bite12.Name = "bite12"
        Me.bite12.Size = New System.Drawing.Size(110, 20)
        Me.bite12.TabIndex = 43
        Me.bite12.Text = "0"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(19, 197)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(57, 13)
        Me.Label21.TabIndex = 42
        Me.Label21.Text = "Byte12 (H)"
        '
        'bite11
        '
        Me.bite11.Location = New System.Drawing.Point(364, 168)
        Me.bite11.Name = "bite11"
        Me.bite11.Size = New System.Drawing.Size(110, 20)
        Me.bite11.TabIndex = 41
        Me.bite11.Text = "0"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(309, 171)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(55, 13)
        Me.Label22.TabIndex = 40
        Me.Label22.Text = "Byte11 (L)"
        '
        'bite10
        '
        Me.bite10.Location = New System.Drawing.Point(74, 168)
        Me.bite10.Name = "bite10"
        Me.bite10.Size = New System.Drawing.Size(110, 20)
        Me.bite10.TabIndex = 39
        Me.bite10.Text = "0"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(19, 171)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(57, 13)
        Me.Label23.TabIndex = 38
        Me.Label23.Text = "Byte10 (H)"
        '
        'bite9
        '
        Me.bite9.Location = New System.Drawing.Point(364, 142)
        Me.bite9.Name = "bite9"
        Me.bite9.Size = New System.Drawing.Size(110, 20)
        Me.bite9.TabIndex = 37
        Me.bite9.Text = "0"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(309, 145)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(49, 13)
        Me.Label24.TabIndex = 36
        Me.Label24.Text = "Byte9 (L)"
        '
        'bite8
        '
        Me.bite8.Location = New System.Drawing.Point(74, 142)
        Me.bite8.Name = "bite8"
        Me.bite8.Size = New System.Drawing.Size(110, 20)
        Me.bite8.TabIndex = 35
        Me.bite8.Text = "0"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(19, 145)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(54, 13)
        Me.Label25.TabIndex = 34
        Me.Label25.Text = "Byte8  (H)"
        '
        'bite7
        '
        Me.bite7.Location = New System.Drawing.Point(364, 116)
        Me.bite7.Name = "bite7"
        Me.bite7.Size = New System.Drawing.Size(110, 20)
        Me.bite7.TabIndex = 33
        Me.bite7.Text = "0"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(309, 119)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(49, 13)
        Me.Label16.TabIndex = 32
        Me.Label16.Text = "Byte7 (L)"
        '
        'bite6
        '
        Me.bite6.Location = New System.Drawing.Point(74, 116)
        Me.bite6.Name = "bite6"
        Me.bite6.Size = New System.Drawing.Size(110, 20)
        Me.bite6.TabIndex = 31
        Me.bite6.Text = "0"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(19, 119)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(51, 13)
        Me.Label17.TabIndex = 30
        Me.Label17.Text = "Byte6 (H)"
        '
        'bite5
        '
        Me.bite5.Location = New System.Drawing.Point(364, 90)
        Me.bite5.Name = "bite5"
        Me.bite5.Size = New System.Drawing.Size(110, 20)
        Me.bite5.TabIndex = 29
        Me.bite5.Text = "0"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(309, 93)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(49, 13)
        Me.Label14.TabIndex = 28
        Me.Label14.Text = "Byte5 (L)"
        '
        'bite4
        '
        Me.bite4.Location = New System.Drawing.Point(74, 90)
        Me.bite4.Name = "bite4"
        Me.bite4.Size = New System.Drawing.Size(110, 20)
        Me.bite4.TabIndex = 27
        Me.bite4.Text = "0"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(19, 93)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(51, 13)
        Me.Label15.TabIndex = 26
        Me.Label15.Text = "Byte4 (H)"
        '
        'bite3
        '
        Me.bite3.Location = New System.Drawing.Point(364, 64)
        Me.bite3.Name = "bite3"
        Me.bite3.Size = New System.Drawing.Size(110, 20)
        Me.bite3.TabIndex = 25
        Me.bite3.Text = "0"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(309, 67)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(49, 13)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Byte3 (L)"
        '
        'bite2
        '
        Me.bite2.Location = New System.Drawing.Point(74, 64)
        Me.bite2.Name = "bite2"
        Me.bite2.Size = New System.Drawing.Size(110, 20)
        Me.bite2.TabIndex = 23
        Me.bite2.Text = "0"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(19, 67)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(51, 13)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "Byte2 (H)"
        '
        'bite1
        '
        Me.bite1.Location = New System.Drawing.Point(364, 37)
        Me.bite1.Name = "bite1"
        Me.bite1.Size = New System.Drawing.Size(110, 20)
        Me.bite1.TabIndex = 21
        Me.bite1.Text = "0"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(309, 41)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(49, 13)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Byte1 (L)"
        '
        'bite0
        '
        Me.bite0.Location = New System.Drawing.Point(74, 37)
        Me.bite0.Name = "bite0"
        Me.bite0.Size = New System.Drawing.Size(110, 20)
        Me.bite0.TabIndex = 19
        Me.bite0.Text = "0"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(19, 41)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(51, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Byte0 (H)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(17, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 13)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "Counter"
        '
        'cnt
        '
        Me.cnt.Location = New System.Drawing.Point(100, 12)
        Me.cnt.Name = "cnt"
        Me.cnt.Size = New System.Drawing.Size(64, 20)
        Me.cnt.TabIndex = 16
        Me.cnt.Text = "0"
        '
        'start_comm
        '
        Me.start_comm.Location = New System.Drawing.Point(670, 54)
        Me.start_comm.Name = "start_comm"
        Me.start_comm.Size = New System.Drawing.Size(114, 23)
        Me.start_comm.TabIndex = 22
        Me.start_comm.Text = "Start"
        Me.start_comm.UseVisualStyleBackColor = True
        '
        'lrc_value
        '
        Me.lrc_value.Enabled = False
        Me.lrc_value.Location = New System.Drawing.Point(566, 79)
        Me.lrc_value.Name = "lrc_value"
        Me.lrc_value.Size = New System.Drawing.Size(55, 20)
        Me.lrc_value.TabIndex = 24
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(521, 82)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(28, 13)
        Me.Label42.TabIndex = 23
        Me.Label42.Text = "LRC"
        '
        'Sel_funz_combo
        '
        Me.Sel_funz_combo.FormattingEnabled = True
        Me.Sel_funz_combo.Location = New System.Drawing.Point(150, 48)
        Me.Sel_funz_combo.Name = "Sel_funz_combo"
        Me.Sel_funz_combo.Size = New System.Drawing.Size(176, 21)
        Me.Sel_funz_combo.TabIndex = 25
        '
        'start_r
        '
        Me.start_r.Location = New System.Drawing.Point(156, 130)
        Me.start_r.Name = "start_r"
        Me.start_r.Size = New System.Drawing.Size(65, 20)
        Me.start_r.TabIndex = 26
        Me.start_r.Text = "0"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(74, 133)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(68, 13)
        Me.Label43.TabIndex = 27
        Me.Label43.Text = "Start reg/coil"
        '
        'numero_r
        '
        Me.numero_r.Location = New System.Drawing.Point(304, 130)
        Me.numero_r.Name = "numero_r"
        Me.numero_r.Size = New System.Drawing.Size(65, 20)
        Me.numero_r.TabIndex = 28
        Me.numero_r.Text = "0"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(149, 101)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(26, 13)
        Me.Label45.TabIndex = 30
        Me.Label45.Text = "Add"
        Me.Label45.Visible = False
        '
        'chk_tercom_stop_err
        '
        Me.chk_tercom_stop_err.AutoSize = True
        Me.chk_tercom_stop_err.Location = New System.Drawing.Point(799, 59)
        Me.chk_tercom_stop_err.Name = "chk_tercom_stop_err"
        Me.chk_tercom_stop_err.Size = New System.Drawing.Size(88, 17)
        Me.chk_tercom_stop_err.TabIndex = 54
        Me.chk_tercom_stop_err.Text = "Stop on Error"
        Me.chk_tercom_stop_err.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 49.0566!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.9434!))
        Me.TableLayoutPanel1.Controls.Add(Me.B_coil_off, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.B_coil_on, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(148, 199)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(90, 29)
        Me.TableLayoutPanel1.TabIndex = 55
        '
        'B_coil_off
        '
        Me.B_coil_off.Location = New System.Drawing.Point(47, 4)
        Me.B_coil_off.Name = "B_coil_off"
        Me.B_coil_off.Size = New System.Drawing.Size(39, 21)
        Me.B_coil_off.TabIndex = 1
        Me.B_coil_off.Text = "OFF"
        Me.B_coil_off.UseVisualStyleBackColor = True
        '
        'B_coil_on
        '
        Me.B_coil_on.Location = New System.Drawing.Point(4, 4)
        Me.B_coil_on.Name = "B_coil_on"
        Me.B_coil_on.Size = New System.Drawing.Size(36, 21)
        Me.B_coil_on.TabIndex = 0
        Me.B_coil_on.Text = "ON"
        Me.B_coil_on.UseVisualStyleBackColor = True
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(85, 205)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(55, 13)
        Me.Label47.TabIndex = 56
        Me.Label47.Text = "Coil Cond."
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel2.ColumnCount = 16
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label64, 15, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label63, 14, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label62, 13, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label61, 12, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label60, 11, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label59, 10, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label58, 9, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label57, 8, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label56, 7, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label55, 6, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label54, 5, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label53, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label52, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label51, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label50, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.CheckBox16, 15, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.CheckBox15, 14, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.CheckBox14, 13, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.CheckBox13, 12, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.CheckBox12, 11, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.CheckBox11, 10, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.CheckBox10, 9, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.CheckBox9, 8, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.CheckBox8, 7, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.CheckBox7, 6, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.CheckBox6, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.CheckBox5, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.CheckBox4, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.CheckBox3, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.CheckBox2, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.CheckBox1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label49, 0, 1)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(150, 276)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(498, 44)
        Me.TableLayoutPanel2.TabIndex = 57
        '
        'Label64
        '
        Me.Label64.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(480, 26)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(17, 12)
        Me.Label64.TabIndex = 31
        Me.Label64.Text = "15"
        '
        'Label63
        '
        Me.Label63.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(441, 26)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(17, 12)
        Me.Label63.TabIndex = 30
        Me.Label63.Text = "14"
        '
        'Label62
        '
        Me.Label62.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(410, 26)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(17, 12)
        Me.Label62.TabIndex = 29
        Me.Label62.Text = "13"
        '
        'Label61
        '
        Me.Label61.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(379, 26)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(17, 12)
        Me.Label61.TabIndex = 28
        Me.Label61.Text = "12"
        '
        'Label60
        '
        Me.Label60.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(348, 26)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(17, 12)
        Me.Label60.TabIndex = 27
        Me.Label60.Text = "11"
        '
        'Label59
        '
        Me.Label59.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(317, 26)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(17, 12)
        Me.Label59.TabIndex = 26
        Me.Label59.Text = "10"
        '
        'Label58
        '
        Me.Label58.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(289, 26)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(11, 12)
        Me.Label58.TabIndex = 25
        Me.Label58.Text = "9"
        '
        'Label57
        '
        Me.Label57.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(258, 26)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(11, 12)
        Me.Label57.TabIndex = 24
        Me.Label57.Text = "8"
        '
        'Label56
        '
        Me.Label56.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(227, 26)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(11, 12)
        Me.Label56.TabIndex = 23
        Me.Label56.Text = "7"
        '
        'Label55
        '
        Me.Label55.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(196, 26)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(11, 12)
        Me.Label55.TabIndex = 22
        Me.Label55.Text = "6"
        '
        'Label54
        '
        Me.Label54.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(165, 26)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(11, 12)
        Me.Label54.TabIndex = 21
        Me.Label54.Text = "5"
        '
        'Label53
        '
        Me.Label53.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(134, 26)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(11, 12)
        Me.Label53.TabIndex = 20
        Me.Label53.Text = "4"
        '
        'Label52
        '
        Me.Label52.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(103, 26)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(11, 12)
        Me.Label52.TabIndex = 19
        Me.Label52.Text = "3"
        '
        'Label51
        '
        Me.Label51.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(72, 26)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(11, 12)
        Me.Label51.TabIndex = 18
        Me.Label51.Text = "2"
        '
        'Label50
        '
        Me.Label50.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(41, 26)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(11, 12)
        Me.Label50.TabIndex = 17
        Me.Label50.Text = "1"
        '
        'CheckBox16
        '
        Me.CheckBox16.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Location = New System.Drawing.Point(481, 4)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox16.TabIndex = 15
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'CheckBox15
        '
        Me.CheckBox15.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Location = New System.Drawing.Point(442, 4)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox15.TabIndex = 14
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'CheckBox14
        '
        Me.CheckBox14.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Location = New System.Drawing.Point(411, 4)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox14.TabIndex = 13
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        Me.CheckBox13.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Location = New System.Drawing.Point(380, 4)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox13.TabIndex = 12
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(349, 4)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox12.TabIndex = 11
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(318, 4)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox11.TabIndex = 10
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(287, 4)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox10.TabIndex = 9
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(256, 4)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox9.TabIndex = 8
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(225, 4)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox8.TabIndex = 7
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(194, 4)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox7.TabIndex = 6
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(163, 4)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox6.TabIndex = 5
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(132, 4)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox5.TabIndex = 4
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(101, 4)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox4.TabIndex = 3
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(70, 4)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox3.TabIndex = 2
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(39, 4)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(8, 4)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label49
        '
        Me.Label49.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(10, 26)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(11, 12)
        Me.Label49.TabIndex = 16
        Me.Label49.Text = "0"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(58, 276)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(55, 13)
        Me.Label48.TabIndex = 58
        Me.Label48.Text = "Coil Cond."
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(85, 241)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(36, 13)
        Me.Label65.TabIndex = 60
        Me.Label65.Text = "N°Coil"
        '
        'numero_c
        '
        Me.numero_c.Location = New System.Drawing.Point(148, 238)
        Me.numero_c.Name = "numero_c"
        Me.numero_c.Size = New System.Drawing.Size(65, 20)
        Me.numero_c.TabIndex = 59
        Me.numero_c.Text = "0"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(230, 133)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(36, 13)
        Me.Label44.TabIndex = 61
        Me.Label44.Text = "N°Coil"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(230, 160)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(39, 13)
        Me.Label66.TabIndex = 65
        Me.Label66.Text = "N°Reg"
        '
        'numero_r_w23
        '
        Me.numero_r_w23.Location = New System.Drawing.Point(304, 157)
        Me.numero_r_w23.Name = "numero_r_w23"
        Me.numero_r_w23.Size = New System.Drawing.Size(65, 20)
        Me.numero_r_w23.TabIndex = 64
        Me.numero_r_w23.Text = "0"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(74, 160)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(68, 13)
        Me.Label67.TabIndex = 63
        Me.Label67.Text = "Start reg/coil"
        '
        'start_r_w23
        '
        Me.start_r_w23.Location = New System.Drawing.Point(156, 157)
        Me.start_r_w23.Name = "start_r_w23"
        Me.start_r_w23.Size = New System.Drawing.Size(65, 20)
        Me.start_r_w23.TabIndex = 62
        Me.start_r_w23.Text = "0"
        '
        'Gr_test_reg
        '
        Me.Gr_test_reg.BackColor = System.Drawing.Color.Silver
        Me.Gr_test_reg.Controls.Add(Me.set_rampa)
        Me.Gr_test_reg.Controls.Add(Me.Label83)
        Me.Gr_test_reg.Controls.Add(Me.txt_incr)
        Me.Gr_test_reg.Controls.Add(Me.Label82)
        Me.Gr_test_reg.Controls.Add(Me.txt_v_cal)
        Me.Gr_test_reg.Controls.Add(Me.Label70)
        Me.Gr_test_reg.Controls.Add(Me.delay_test)
        Me.Gr_test_reg.Controls.Add(Me.Button1)
        Me.Gr_test_reg.Controls.Add(Me.Label69)
        Me.Gr_test_reg.Controls.Add(Me.end_test)
        Me.Gr_test_reg.Controls.Add(Me.Label68)
        Me.Gr_test_reg.Controls.Add(Me.st_test)
        Me.Gr_test_reg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Gr_test_reg.Location = New System.Drawing.Point(670, 118)
        Me.Gr_test_reg.Name = "Gr_test_reg"
        Me.Gr_test_reg.Size = New System.Drawing.Size(200, 161)
        Me.Gr_test_reg.TabIndex = 66
        Me.Gr_test_reg.TabStop = False
        Me.Gr_test_reg.Text = "Test Rampa"
        Me.Gr_test_reg.Visible = False
        '
        'set_rampa
        '
        Me.set_rampa.Location = New System.Drawing.Point(129, 64)
        Me.set_rampa.Name = "set_rampa"
        Me.set_rampa.Size = New System.Drawing.Size(52, 23)
        Me.set_rampa.TabIndex = 73
        Me.set_rampa.Text = "Set Cal"
        Me.set_rampa.UseVisualStyleBackColor = True
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(17, 133)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(46, 13)
        Me.Label83.TabIndex = 72
        Me.Label83.Text = "Incr. Cal"
        '
        'txt_incr
        '
        Me.txt_incr.Location = New System.Drawing.Point(75, 130)
        Me.txt_incr.Name = "txt_incr"
        Me.txt_incr.Size = New System.Drawing.Size(54, 20)
        Me.txt_incr.TabIndex = 71
        Me.txt_incr.Text = "5"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(17, 107)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(55, 13)
        Me.Label82.TabIndex = 70
        Me.Label82.Text = "Valore Cal"
        '
        'txt_v_cal
        '
        Me.txt_v_cal.Location = New System.Drawing.Point(75, 104)
        Me.txt_v_cal.Name = "txt_v_cal"
        Me.txt_v_cal.Size = New System.Drawing.Size(54, 20)
        Me.txt_v_cal.TabIndex = 69
        Me.txt_v_cal.Text = "0"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(17, 81)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(34, 13)
        Me.Label70.TabIndex = 67
        Me.Label70.Text = "Delay"
        '
        'delay_test
        '
        Me.delay_test.Location = New System.Drawing.Point(75, 78)
        Me.delay_test.Name = "delay_test"
        Me.delay_test.Size = New System.Drawing.Size(39, 20)
        Me.delay_test.TabIndex = 66
        Me.delay_test.Text = "50"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(129, 30)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(52, 23)
        Me.Button1.TabIndex = 65
        Me.Button1.Text = "Start"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(17, 55)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(52, 13)
        Me.Label69.TabIndex = 64
        Me.Label69.Text = "Stop Reg"
        '
        'end_test
        '
        Me.end_test.Location = New System.Drawing.Point(75, 52)
        Me.end_test.Name = "end_test"
        Me.end_test.Size = New System.Drawing.Size(39, 20)
        Me.end_test.TabIndex = 63
        Me.end_test.Text = "17"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(17, 30)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(52, 13)
        Me.Label68.TabIndex = 62
        Me.Label68.Text = "Start Reg"
        '
        'st_test
        '
        Me.st_test.Location = New System.Drawing.Point(75, 27)
        Me.st_test.Name = "st_test"
        Me.st_test.Size = New System.Drawing.Size(39, 20)
        Me.st_test.TabIndex = 17
        Me.st_test.Text = "12"
        '
        'Panello_calcolatore
        '
        Me.Panello_calcolatore.Controls.Add(Me.btn_copia_byte)
        Me.Panello_calcolatore.Controls.Add(Me.b_conv_bite_float)
        Me.Panello_calcolatore.Controls.Add(Me.Label71)
        Me.Panello_calcolatore.Controls.Add(Me.Mant_h_float)
        Me.Panello_calcolatore.Controls.Add(Me.Label72)
        Me.Panello_calcolatore.Controls.Add(Me.Mant_m_float)
        Me.Panello_calcolatore.Controls.Add(Me.Label73)
        Me.Panello_calcolatore.Controls.Add(Me.Label74)
        Me.Panello_calcolatore.Controls.Add(Me.b_conv_float_bite)
        Me.Panello_calcolatore.Controls.Add(Me.Mant_l_float)
        Me.Panello_calcolatore.Controls.Add(Me.exp_float)
        Me.Panello_calcolatore.Controls.Add(Me.Label75)
        Me.Panello_calcolatore.Controls.Add(Me.Label76)
        Me.Panello_calcolatore.Controls.Add(Me.Label77)
        Me.Panello_calcolatore.Controls.Add(Me.Valore_float_reg)
        Me.Panello_calcolatore.Controls.Add(Me.b_conv_int_bite)
        Me.Panello_calcolatore.Controls.Add(Me.parte_h_reg_int)
        Me.Panello_calcolatore.Controls.Add(Me.parte_low_reg_int)
        Me.Panello_calcolatore.Controls.Add(Me.Label78)
        Me.Panello_calcolatore.Controls.Add(Me.Label79)
        Me.Panello_calcolatore.Controls.Add(Me.Label80)
        Me.Panello_calcolatore.Controls.Add(Me.val_int_reg)
        Me.Panello_calcolatore.Location = New System.Drawing.Point(904, 20)
        Me.Panello_calcolatore.Name = "Panello_calcolatore"
        Me.Panello_calcolatore.Size = New System.Drawing.Size(372, 292)
        Me.Panello_calcolatore.TabIndex = 67
        '
        'btn_copia_byte
        '
        Me.btn_copia_byte.Location = New System.Drawing.Point(264, 151)
        Me.btn_copia_byte.Name = "btn_copia_byte"
        Me.btn_copia_byte.Size = New System.Drawing.Size(94, 45)
        Me.btn_copia_byte.TabIndex = 44
        Me.btn_copia_byte.Text = "Copia 4 byte per Write eeprom"
        Me.btn_copia_byte.UseVisualStyleBackColor = True
        '
        'b_conv_bite_float
        '
        Me.b_conv_bite_float.Location = New System.Drawing.Point(264, 122)
        Me.b_conv_bite_float.Name = "b_conv_bite_float"
        Me.b_conv_bite_float.Size = New System.Drawing.Size(94, 23)
        Me.b_conv_bite_float.TabIndex = 43
        Me.b_conv_bite_float.Text = "Conv bytes/float"
        Me.b_conv_bite_float.UseVisualStyleBackColor = True
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(17, 207)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(99, 13)
        Me.Label71.TabIndex = 42
        Me.Label71.Text = "Mantissa H - Byte 2"
        '
        'Mant_h_float
        '
        Me.Mant_h_float.Location = New System.Drawing.Point(20, 221)
        Me.Mant_h_float.Name = "Mant_h_float"
        Me.Mant_h_float.Size = New System.Drawing.Size(54, 20)
        Me.Mant_h_float.TabIndex = 41
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(16, 168)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(100, 13)
        Me.Label72.TabIndex = 40
        Me.Label72.Text = "Mantissa M - Byte 1"
        '
        'Mant_m_float
        '
        Me.Mant_m_float.Location = New System.Drawing.Point(19, 182)
        Me.Mant_m_float.Name = "Mant_m_float"
        Me.Mant_m_float.Size = New System.Drawing.Size(54, 20)
        Me.Mant_m_float.TabIndex = 39
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(15, 68)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(139, 13)
        Me.Label73.TabIndex = 38
        Me.Label73.Text = "Conversione Float/byte"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(16, 6)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(126, 13)
        Me.Label74.TabIndex = 37
        Me.Label74.Text = "Conversione Int/byte"
        '
        'b_conv_float_bite
        '
        Me.b_conv_float_bite.Location = New System.Drawing.Point(264, 93)
        Me.b_conv_float_bite.Name = "b_conv_float_bite"
        Me.b_conv_float_bite.Size = New System.Drawing.Size(94, 23)
        Me.b_conv_float_bite.TabIndex = 36
        Me.b_conv_float_bite.Text = "Conv float/byte"
        Me.b_conv_float_bite.UseVisualStyleBackColor = True
        '
        'Mant_l_float
        '
        Me.Mant_l_float.Location = New System.Drawing.Point(19, 143)
        Me.Mant_l_float.Name = "Mant_l_float"
        Me.Mant_l_float.Size = New System.Drawing.Size(54, 20)
        Me.Mant_l_float.TabIndex = 35
        '
        'exp_float
        '
        Me.exp_float.Location = New System.Drawing.Point(20, 260)
        Me.exp_float.Name = "exp_float"
        Me.exp_float.Size = New System.Drawing.Size(50, 20)
        Me.exp_float.TabIndex = 34
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(16, 129)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(97, 13)
        Me.Label75.TabIndex = 33
        Me.Label75.Text = "Mantissa L - Byte 0"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(17, 246)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(64, 13)
        Me.Label76.TabIndex = 32
        Me.Label76.Text = "Exp - Byte 3"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(16, 81)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(102, 13)
        Me.Label77.TabIndex = 31
        Me.Label77.Text = "Valore da convertire"
        '
        'Valore_float_reg
        '
        Me.Valore_float_reg.Location = New System.Drawing.Point(19, 97)
        Me.Valore_float_reg.Name = "Valore_float_reg"
        Me.Valore_float_reg.Size = New System.Drawing.Size(127, 20)
        Me.Valore_float_reg.TabIndex = 30
        '
        'b_conv_int_bite
        '
        Me.b_conv_int_bite.Location = New System.Drawing.Point(264, 37)
        Me.b_conv_int_bite.Name = "b_conv_int_bite"
        Me.b_conv_int_bite.Size = New System.Drawing.Size(94, 23)
        Me.b_conv_int_bite.TabIndex = 29
        Me.b_conv_int_bite.Text = "Conv int/byte"
        Me.b_conv_int_bite.UseVisualStyleBackColor = True
        '
        'parte_h_reg_int
        '
        Me.parte_h_reg_int.Location = New System.Drawing.Point(192, 38)
        Me.parte_h_reg_int.Name = "parte_h_reg_int"
        Me.parte_h_reg_int.Size = New System.Drawing.Size(54, 20)
        Me.parte_h_reg_int.TabIndex = 28
        '
        'parte_low_reg_int
        '
        Me.parte_low_reg_int.Location = New System.Drawing.Point(134, 38)
        Me.parte_low_reg_int.Name = "parte_low_reg_int"
        Me.parte_low_reg_int.Size = New System.Drawing.Size(50, 20)
        Me.parte_low_reg_int.TabIndex = 27
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(189, 23)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(43, 13)
        Me.Label78.TabIndex = 26
        Me.Label78.Text = "Parte H"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(131, 23)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(41, 13)
        Me.Label79.TabIndex = 25
        Me.Label79.Text = "Parte L"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(15, 22)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(102, 13)
        Me.Label80.TabIndex = 24
        Me.Label80.Text = "Valore da convertire"
        '
        'val_int_reg
        '
        Me.val_int_reg.Location = New System.Drawing.Point(18, 38)
        Me.val_int_reg.Name = "val_int_reg"
        Me.val_int_reg.Size = New System.Drawing.Size(79, 20)
        Me.val_int_reg.TabIndex = 17
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(50, 78)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(93, 13)
        Me.Label81.TabIndex = 69
        Me.Label81.Text = "Sotto_funzione 20"
        '
        'val_sub_func
        '
        Me.val_sub_func.Location = New System.Drawing.Point(150, 75)
        Me.val_sub_func.Name = "val_sub_func"
        Me.val_sub_func.Size = New System.Drawing.Size(65, 20)
        Me.val_sub_func.TabIndex = 68
        Me.val_sub_func.Text = "0"
        '
        'btn_set
        '
        Me.btn_set.Location = New System.Drawing.Point(379, 129)
        Me.btn_set.Name = "btn_set"
        Me.btn_set.Size = New System.Drawing.Size(92, 21)
        Me.btn_set.TabIndex = 70
        Me.btn_set.Text = "Set Comm Par"
        Me.btn_set.UseVisualStyleBackColor = True
        '
        'btn_set_same
        '
        Me.btn_set_same.Location = New System.Drawing.Point(379, 156)
        Me.btn_set_same.Name = "btn_set_same"
        Me.btn_set_same.Size = New System.Drawing.Size(92, 21)
        Me.btn_set_same.TabIndex = 116
        Me.btn_set_same.Text = "Set Type Reg="
        Me.btn_set_same.UseVisualStyleBackColor = True
        '
        'terminale_comunicazione
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1290, 585)
        Me.Controls.Add(Me.btn_set_same)
        Me.Controls.Add(Me.btn_set)
        Me.Controls.Add(Me.Label81)
        Me.Controls.Add(Me.val_sub_func)
        Me.Controls.Add(Me.Panello_calcolatore)
        Me.Controls.Add(Me.Gr_test_reg)
        Me.Controls.Add(Me.Label66)
        Me.Controls.Add(Me.numero_r_w23)
        Me.Controls.Add(Me.Label67)
        Me.Controls.Add(Me.start_r_w23)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.Label65)
        Me.Controls.Add(Me.numero_c)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.chk_tercom_stop_err)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.numero_r)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.start_r)
        Me.Controls.Add(Me.Sel_funz_combo)
        Me.Controls.Add(Me.lrc_value)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.start_comm)
        Me.Controls.Add(Me.Panel_multi)
        Me.Controls.Add(Me.send_term)
        Me.Controls.Add(Me.crc2_value)
        Me.Controls.Add(Me.crc1_value)
        Me.Controls.Add(Me.n_reg_h)
        Me.Controls.Add(Me.nreg_l)
        Me.Controls.Add(Me.st_h)
        Me.Controls.Add(Me.st_l)
        Me.Controls.Add(Me.addr)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "terminale_comunicazione"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modbus Terminal"
        Me.Panel_multi.ResumeLayout(False)
        Me.Panel_multi.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Gr_test_reg.ResumeLayout(False)
        Me.Gr_test_reg.PerformLayout()
        Me.Panello_calcolatore.ResumeLayout(False)
        Me.Panello_calcolatore.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
