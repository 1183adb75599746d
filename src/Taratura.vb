' Declares a designer-generated partial Windows Forms form: its controls and components, six
' SerialPort components, and plain state fields. Most controls come in parallel per-channel sets
' keyed by a trailing digit from 0 to 7: Span and Zero buttons, val_tz and val_ts text boxes,
' cont_min/mez/max boxes, Check_canale check boxes and ch_lo/int/hi radio trios. Code that walks
' the channels must use the same index across every set. Every Friend field is WithEvents, so any
' method of the class can bind with a Handles clause, and reassigning a field moves those handlers
' to the new object. The state fields start at their type defaults (False, 0, Nothing) and are
' shared by every method of one form instance.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Taratura
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container the Windows Forms designer uses for components that are not controls, so they can
    ''' be disposed together with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Tarat_man As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Span buttons, one per channel, are declared from 7 down to 0. Declaration order has no
    ''' effect on behaviour, so the digit, not the position, identifies the channel.
    ''' </summary>
    Friend WithEvents Span7 As System.Windows.Forms.Button
    Friend WithEvents Span6 As System.Windows.Forms.Button
    Friend WithEvents Span5 As System.Windows.Forms.Button
    Friend WithEvents Span4 As System.Windows.Forms.Button
    Friend WithEvents Span3 As System.Windows.Forms.Button
    Friend WithEvents Span2 As System.Windows.Forms.Button
    Friend WithEvents Span1 As System.Windows.Forms.Button
    Friend WithEvents Span0 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Zero0 and Zero1 sit after Label1 in this list, so index the Zero buttons by name rather than
    ''' by declaration position.
    ''' </summary>
    Friend WithEvents Zero7 As System.Windows.Forms.Button
    Friend WithEvents Zero6 As System.Windows.Forms.Button
    Friend WithEvents Zero5 As System.Windows.Forms.Button
    Friend WithEvents Zero4 As System.Windows.Forms.Button
    Friend WithEvents Zero3 As System.Windows.Forms.Button
    Friend WithEvents Zero2 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Zero1 As System.Windows.Forms.Button
    Friend WithEvents Zero0 As System.Windows.Forms.Button
    ''' <summary>
    ''' As with the other ComboBox fields here, SelectedIndex is -1 while nothing is chosen, so
    ''' readers must handle that case before indexing by it.
    ''' </summary>
    Friend WithEvents Sel_taratura As System.Windows.Forms.ComboBox
    Friend WithEvents ver_strum As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    ''' <summary>
    ''' SerialPort raises DataReceived on a worker thread, not the UI thread, so a handler that
    ''' writes to controls such as TextBox1 must marshal through Invoke or BeginInvoke.
    ''' </summary>
    Friend WithEvents Seriale_multimetro As System.IO.Ports.SerialPort
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents tipo_out As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Only one open SerialPort can hold a given COM port at a time, so the six port fields of this
    ''' form cannot be open on the same port name together.
    ''' </summary>
    Friend WithEvents Seriale_switch As System.IO.Ports.SerialPort
    Friend WithEvents select_chan As System.Windows.Forms.ComboBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents sel_cal As System.Windows.Forms.ComboBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Seriale_calibratore As System.IO.Ports.SerialPort
    Friend WithEvents misura_calibratore As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents MisuraCJC_cal As System.Windows.Forms.TextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Serialealimentatore As System.IO.Ports.SerialPort
    ''' <summary>
    ''' val_tz_0 is declared ahead of the rest of its set, and the val_ts set follows before
    ''' val_tz_7 to val_tz_1; the digit suffix is the only reliable channel key.
    ''' </summary>
    Friend WithEvents val_tz_0 As System.Windows.Forms.TextBox
    Friend WithEvents val_ts_7 As System.Windows.Forms.TextBox
    Friend WithEvents val_ts_6 As System.Windows.Forms.TextBox
    Friend WithEvents val_ts_5 As System.Windows.Forms.TextBox
    Friend WithEvents val_ts_4 As System.Windows.Forms.TextBox
    Friend WithEvents val_ts_3 As System.Windows.Forms.TextBox
    Friend WithEvents val_ts_2 As System.Windows.Forms.TextBox
    Friend WithEvents val_ts_1 As System.Windows.Forms.TextBox
    Friend WithEvents val_ts_0 As System.Windows.Forms.TextBox
    Friend WithEvents val_tz_7 As System.Windows.Forms.TextBox
    Friend WithEvents val_tz_6 As System.Windows.Forms.TextBox
    Friend WithEvents val_tz_5 As System.Windows.Forms.TextBox
    Friend WithEvents val_tz_4 As System.Windows.Forms.TextBox
    Friend WithEvents val_tz_3 As System.Windows.Forms.TextBox
    Friend WithEvents val_tz_2 As System.Windows.Forms.TextBox
    Friend WithEvents val_tz_1 As System.Windows.Forms.TextBox
    Friend WithEvents tipo_out_tarman As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents avvia_taratura As System.Windows.Forms.Button
    Friend WithEvents chk_mult_tar_man As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Each channel has three boxes (min, mez, max) declared in groups of three from channel 7 down
    ''' to 0, giving 24 fields in all.
    ''' </summary>
    Friend WithEvents cont_max_7 As System.Windows.Forms.TextBox
    Friend WithEvents cont_mez_7 As System.Windows.Forms.TextBox
    Friend WithEvents cont_min_7 As System.Windows.Forms.TextBox
    Friend WithEvents cont_max_6 As System.Windows.Forms.TextBox
    Friend WithEvents cont_mez_6 As System.Windows.Forms.TextBox
    Friend WithEvents cont_min_6 As System.Windows.Forms.TextBox
    Friend WithEvents cont_max_5 As System.Windows.Forms.TextBox
    Friend WithEvents cont_mez_5 As System.Windows.Forms.TextBox
    Friend WithEvents cont_min_5 As System.Windows.Forms.TextBox
    Friend WithEvents cont_max_4 As System.Windows.Forms.TextBox
    Friend WithEvents cont_mez_4 As System.Windows.Forms.TextBox
    Friend WithEvents cont_min_4 As System.Windows.Forms.TextBox
    Friend WithEvents cont_max_3 As System.Windows.Forms.TextBox
    Friend WithEvents cont_mez_3 As System.Windows.Forms.TextBox
    Friend WithEvents cont_min_3 As System.Windows.Forms.TextBox
    Friend WithEvents cont_max_2 As System.Windows.Forms.TextBox
    Friend WithEvents cont_mez_2 As System.Windows.Forms.TextBox
    Friend WithEvents cont_min_2 As System.Windows.Forms.TextBox
    Friend WithEvents cont_max_1 As System.Windows.Forms.TextBox
    Friend WithEvents cont_mez_1 As System.Windows.Forms.TextBox
    Friend WithEvents cont_min_1 As System.Windows.Forms.TextBox
    Friend WithEvents cont_max_0 As System.Windows.Forms.TextBox
    Friend WithEvents cont_mez_0 As System.Windows.Forms.TextBox
    Friend WithEvents cont_min_0 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    ''' <summary>
    ''' TextBox.MaxLength, 32767 by default, limits only typing by the user; text assigned from code
    ''' is not truncated by it.
    ''' </summary>
    Friend WithEvents Tara_log As System.Windows.Forms.TextBox
    Friend WithEvents v_alim As System.Windows.Forms.TextBox
    Friend WithEvents misura_val_alim As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents eti_cons_max As System.Windows.Forms.Label
    Friend WithEvents eti_cons_24 As System.Windows.Forms.Label
    Friend WithEvents eti_cons_min As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Txt_cons_max As System.Windows.Forms.TextBox
    Friend WithEvents Txt_cons_24 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_cons_min As System.Windows.Forms.TextBox
    Friend WithEvents chk_contr_consumi As System.Windows.Forms.CheckBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' Eight independent channel check boxes plus Check_cjc; any combination, including none or
    ''' all, can be checked at once.
    ''' </summary>
    Friend WithEvents Check_canale_7 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_canale_6 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_canale_5 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_canale_4 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_canale_3 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_canale_2 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_canale_1 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_canale_0 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_cjc As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Misura_tamb As System.Windows.Forms.TextBox
    Friend WithEvents valore_cjc As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' A RadioButton excludes only its siblings in the same parent container, so each channel's
    ''' hi/int/lo trio stays independent of the other channels only if the trios have separate
    ''' parents.
    ''' </summary>
    Friend WithEvents ch_hi7 As System.Windows.Forms.RadioButton
    Friend WithEvents ch_int7 As System.Windows.Forms.RadioButton
    Friend WithEvents ch_lo7 As System.Windows.Forms.RadioButton
    Friend WithEvents ch_hi6 As System.Windows.Forms.RadioButton
    Friend WithEvents ch_int6 As System.Windows.Forms.RadioButton
    Friend WithEvents ch_lo6 As System.Windows.Forms.RadioButton
    Friend WithEvents ch_hi5 As System.Windows.Forms.RadioButton
    Friend WithEvents ch_int5 As System.Windows.Forms.RadioButton
    Friend WithEvents ch_lo5 As System.Windows.Forms.RadioButton
    Friend WithEvents ch_hi4 As System.Windows.Forms.RadioButton
    Friend WithEvents ch_int4 As System.Windows.Forms.RadioButton
    Friend WithEvents ch_lo4 As System.Windows.Forms.RadioButton
    Friend WithEvents ch_hi3 As System.Windows.Forms.RadioButton
    Friend WithEvents ch_int3 As System.Windows.Forms.RadioButton
    Friend WithEvents ch_lo3 As System.Windows.Forms.RadioButton
    Friend WithEvents ch_hi2 As System.Windows.Forms.RadioButton
    Friend WithEvents ch_int2 As System.Windows.Forms.RadioButton
    Friend WithEvents ch_lo2 As System.Windows.Forms.RadioButton
    Friend WithEvents ch_hi1 As System.Windows.Forms.RadioButton
    Friend WithEvents ch_int1 As System.Windows.Forms.RadioButton
    Friend WithEvents ch_lo1 As System.Windows.Forms.RadioButton
    Friend WithEvents Set_MSC As System.Windows.Forms.Button
    Friend WithEvents txt_sens_MSC As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txt_inp_MSC As System.Windows.Forms.ComboBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    ''' <summary>
    ''' Like the other ports, this one is a separate object with its own settings, and opening or
    ''' closing it does not affect the other five.
    ''' </summary>
    Friend WithEvents Seriale_MSC As System.IO.Ports.SerialPort
    Friend WithEvents Txt_query_MSC As System.Windows.Forms.TextBox
    Friend WithEvents txt_response_MSC As System.Windows.Forms.TextBox
    Friend WithEvents Chiudi_COM_MSC As System.Windows.Forms.Button
    Friend WithEvents Apri_COM_MSC As System.Windows.Forms.Button
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents cmb_com_MSC As System.Windows.Forms.ComboBox
    Friend WithEvents Set_valore_MSC As System.Windows.Forms.Button
    Friend WithEvents txt_val_ee As System.Windows.Forms.TextBox
    Friend WithEvents btn_scrivi_ee As System.Windows.Forms.Button
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txt_reg_ee As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents btn_leggi_ee As System.Windows.Forms.Button
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents txt_vexc As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txt_mis As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents btn_calcolo As System.Windows.Forms.Button
    Friend WithEvents txt_val_calc As System.Windows.Forms.TextBox
    Friend WithEvents chk_rh_3019 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_rl_3019 As System.Windows.Forms.CheckBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    ''' <summary>
    ''' Seriale_additel pairs with cmb_com_additel and scelta_additel below by name only; nothing in
    ''' these declarations ties them together.
    ''' </summary>
    Friend WithEvents Seriale_additel As System.IO.Ports.SerialPort
    Friend WithEvents cmb_com_additel As System.Windows.Forms.ComboBox
    Friend WithEvents scelta_additel As System.Windows.Forms.CheckBox

#Region "VARIABILI"
    'variabili taratura manuale
    Public tara_man As Boolean 'definisce il tipo di OPERAZIONE
    Public tara_auto As Boolean 'definisce il tipo di OPERAZIONE

    'variabili taratura automatica (al microtrim)
    Public misura_multimetro As Single
    ''' <summary>
    ''' Starts False, like every Boolean field in this region.
    ''' </summary>
    Public avvia_mult As Boolean
    ''' <summary>
    ''' UInt16 covers 0 to 65535. With VB's default overflow checking, computing 65535 + 1 into this
    ''' field throws OverflowException instead of wrapping to 0.
    ''' </summary>
    Public crc_cal As UInt16  'controllo ricevuto 
    Public valore_tamb As Single
    ''' <summary>
    ''' Each Byte holds 0 to 255. Converting an Integer such as 300 to Byte with CByte throws
    ''' OverflowException, so larger values must be masked first, e.g. 300 And &amp;HFF gives 44.
    ''' </summary>
    Public data1, data2, data3, data4 As Byte
    ''' <summary>
    ''' Integer fields, 32-bit signed, starting at 0.
    ''' </summary>
    Public controllo1, controllo2, controllo3, controllo4 As Integer
    Public id_name As Byte
    Public comando_cal As Byte
    ''' <summary>
    ''' A Double reading copied into a Single field such as misura_multimetro keeps about 7
    ''' significant digits: 12.3456789 becomes about 12.34568 when shown.
    ''' </summary>
    Public valore_multimetro As Double
    Public valore_lettura_alim As Integer
    ''' <summary>
    ''' Byte range 0 to 255 applies; the paired Double value field is independent of it.
    ''' </summary>
    Public tipo_in_cal As Byte
    Public valore_in_cal As Double
    Public esito_giunto As Boolean
    Public riprendi As Boolean

    ''' <summary>
    ''' Both flags start False and are not reset by anything in this declaration, so a later run on
    ''' the same form instance sees whatever the last run left.
    ''' </summary>
    Public taratura_corretta As Boolean
    Public fine_taratura As Boolean
    Public uso_microcal200 As Boolean
    ''' <summary>
    ''' Starts as Nothing. VB's Len and = "" treat Nothing as empty, but calling .Length or .Trim on
    ''' it throws NullReferenceException.
    ''' </summary>
    Public misura_calys As String
    ''' <summary>
    ''' Single precision applies here too, so a difference of nearly equal readings loses relative
    ''' accuracy.
    ''' </summary>
    Public differenza_mis As Single

    Public init_3000 As Boolean

    'variabili per memorizzare i valori da copiare su 3201RP5
    Public copia_valori As Boolean
    Public valori_taratura_copiati_low As Boolean

    Public valori_taratura_copiati_int As Boolean
    Public valori_taratura_copiati_hi As Boolean

    ''' <summary>
    ''' Public Boolean starting False.
    ''' </summary>
    Public flag4_in_3188 As Boolean


    ''' <summary>
    ''' At class level Dim is Private, so coils and variabile_d_out_3010 are visible only inside
    ''' this class. coils spans 16 bits, 0 to 65535.
    ''' </summary>
    Dim coils As UInt16
    Dim variabile_d_out_3010 As Byte

    ''' <summary>
    ''' Unlike the Public state above, these two fields cannot be read or set through the form
    ''' instance from other types.
    ''' </summary>
    Private misura_additel As String
    Private uso_additel As Boolean
#End Region


    ''' <summary>
    ''' Channel 0's hi/int/lo radio trio is declared here, apart from channels 1 to 7 above, but
    ''' completes the same per-channel set.
    ''' </summary>
    Friend WithEvents ch_hi0 As System.Windows.Forms.RadioButton
    Friend WithEvents ch_int0 As System.Windows.Forms.RadioButton
    Friend WithEvents ch_lo0 As System.Windows.Forms.RadioButton
    Friend WithEvents b_riprendi As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    ''' <summary>
    ''' These are check boxes, not radio buttons, so both can be checked together; any exclusivity
    ''' between them is not enforced by the controls.
    ''' </summary>
    Friend WithEvents scelta_calys1200 As System.Windows.Forms.CheckBox
    Friend WithEvents scelta_mcal200 As System.Windows.Forms.CheckBox
    Friend WithEvents Label_umis As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Txt_lim_err As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Txt_tempo As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Txt_perc_consumo As System.Windows.Forms.TextBox
    Friend WithEvents Copia_valori_taratura As System.Windows.Forms.Button
    Friend WithEvents chk_prog_fin As System.Windows.Forms.CheckBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    ''' <summary>
    ''' Four plain text boxes; their Text is a String and must be parsed before any numeric use.
    ''' </summary>
    Friend WithEvents pres_cal_rhi1000 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents pres_cal_rhi2000 As System.Windows.Forms.TextBox
    Friend WithEvents pres_cal_rlow100 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents pres_cal_rlow500 As System.Windows.Forms.TextBox
    Friend WithEvents chk_misure As System.Windows.Forms.CheckBox
    Friend WithEvents Test_out_init As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_copia_taratura As System.Windows.Forms.CheckBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents selezione_cliente As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents set_stringa_prog As System.Windows.Forms.Button
    Friend WithEvents set_nome_pezzo_3000 As System.Windows.Forms.Button
    Friend WithEvents Chk_tar_vers_sing_ch As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_tar_vers_prog As System.Windows.Forms.CheckBox
    Friend WithEvents set_rampa As System.Windows.Forms.Button
    Friend WithEvents Txt_val_aux3 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_val_aux2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_val_aux1 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_val_aux0 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal bounded by Minimum and Maximum. Typed input is clamped to
    ''' the range, but assigning Value outside it from code throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents offset_UpDownhi As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents offset_UpDownlow As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' COM-port selectors for separate devices; as with any ComboBox, Text can differ from the
    ''' selected item if the control allows free typing.
    ''' </summary>
    Friend WithEvents cmb_com_mcal As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_com_calys As System.Windows.Forms.ComboBox
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Txt_val_max_cons As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents chk_ver_firm As System.Windows.Forms.CheckBox
    Friend WithEvents chk_spegni As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' opt8in and opt4in exclude each other only when they share the same parent container.
    ''' </summary>
    Friend WithEvents opt8in As System.Windows.Forms.RadioButton
    Friend WithEvents opt4in As System.Windows.Forms.RadioButton
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents b_prog_comm_par As System.Windows.Forms.Button
    ''' <summary>
    ''' GroupBox named for the MSC controls declared above; a GroupBox is also a container, so radio
    ''' buttons placed in it form their own exclusive group.
    ''' </summary>
    Friend WithEvents Group_MSC As System.Windows.Forms.GroupBox
End Class
