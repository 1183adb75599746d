' Declares a Windows Forms window's controls and the private values it keeps between events, with
' many of the controls in numbered sets of four, eight or sixteen. Every control field is Friend
' and WithEvents, so code anywhere in the assembly can reach it and methods of this class can bind
' to its events through Handles clauses. The other fields are declared at class level, so they
' last as long as the form and are shared by all of its methods. Numeric fields start at zero, and
' the array and the strings start at Nothing. The Partial keyword lets these declarations join any
' other Partial Class Device declaration in the project to form one type.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Device
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning another Button to this or any other WithEvents field moves its Handles-bound
    ''' handlers from the old object to the new one, and assigning Nothing leaves those handlers
    ''' bound to no control at all.
    ''' </summary>
    Friend WithEvents button_single_poll As System.Windows.Forms.Button
    Friend WithEvents Button_continuos As System.Windows.Forms.Button
    Friend WithEvents Label_principale As System.Windows.Forms.Label
    Friend WithEvents Panel_Dig_input As System.Windows.Forms.Panel
    ''' <summary>
    ''' Dig_In7 to Dig_In0 here and Dig_In15 to Dig_In8 further down make sixteen controls. The
    ''' order of declaration has no effect on screen position or tab order, which come from property
    ''' values, so only the numeric suffix ties each control to its number.
    ''' </summary>
    Friend WithEvents Dig_In7 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_In6 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_In5 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_In4 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_In3 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_In2 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_In1 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_In0 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_inputs As System.Windows.Forms.Label
    ''' <summary>
    ''' With AutoCheck on, checking a RadioButton unchecks every other RadioButton in the same
    ''' container, whether the check comes from a click or from setting Checked. Radio buttons that
    ''' must show separate states at the same time therefore need separate containers or AutoCheck
    ''' set to False.
    ''' </summary>
    Friend WithEvents Dig_InRL7 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_InRL6 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_InRL5 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_InRL4 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_InRL3 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_InRL2 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_InRL1 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_InRL0 As System.Windows.Forms.RadioButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' Dig_InFL7 to Dig_InFL0 here and Dig_InFL15 to Dig_InFL8 further down make sixteen, the same
    ''' count as the Dig_In and Dig_InRL sets.
    ''' </summary>
    Friend WithEvents Dig_InFL7 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_InFL6 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_InFL5 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_InFL4 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_InFL3 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_InFL2 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_InFL1 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_InFL0 As System.Windows.Forms.RadioButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel_Digital_out As System.Windows.Forms.Panel
    ''' <summary>
    ''' A Button has no checked state, so any on or off state of B_dig_out0 to B_dig_out15 must be
    ''' kept in a separate field or shown through the button's own properties, such as its colour or
    ''' text.
    ''' </summary>
    Friend WithEvents B_dig_out3 As System.Windows.Forms.Button
    Friend WithEvents B_dig_out2 As System.Windows.Forms.Button
    Friend WithEvents B_dig_out1 As System.Windows.Forms.Button
    Friend WithEvents B_dig_out0 As System.Windows.Forms.Button
    Friend WithEvents Dig_outputs As System.Windows.Forms.Label
    Friend WithEvents Panel_Digital_in8_15 As System.Windows.Forms.Panel
    Friend WithEvents Dig_In15 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_In14 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_In13 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_In12 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_In11 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_In10 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_In9 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_In8 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel_Digital_inRL8_15 As System.Windows.Forms.Panel
    Friend WithEvents Dig_InRL15 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_InRL14 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_InRL13 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_InRL12 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_InRL11 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_InRL10 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_InRL9 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_InRL8 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel_Digital_inFL8_15 As System.Windows.Forms.Panel
    Friend WithEvents Dig_InFL15 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_InFL14 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_InFL13 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_InFL12 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_InFL11 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_InFL10 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_InFL9 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_InFL8 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel_AI As System.Windows.Forms.Panel
    ''' <summary>
    ''' TextBox contents are strings, and converting them with CSng or Single.Parse uses the current
    ''' culture, so "1,5" and "1.5" can give different values or fail depending on the machine's
    ''' decimal separator.
    ''' </summary>
    Friend WithEvents val_cjc As System.Windows.Forms.TextBox
    Friend WithEvents etichetta_cjc As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Misura_3 As System.Windows.Forms.TextBox
    Friend WithEvents wrt_out4 As System.Windows.Forms.Button
    Friend WithEvents wrt_ch_en As System.Windows.Forms.Button
    ''' <summary>
    ''' ToolTip is a component rather than a control, so it never appears in a Controls collection
    ''' and shows text only for controls registered with it through SetToolTip or designer
    ''' properties.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Set_uguale As System.Windows.Forms.Button
    Friend WithEvents sync_B As System.Windows.Forms.Button
    Friend WithEvents Scale_B As System.Windows.Forms.Button
    Friend WithEvents out_alarm As System.Windows.Forms.RadioButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel_contatori As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' counter7 to counter0 are eight text boxes, the same count as the Integer fields contatore0
    ''' to contatore7 and the check boxes Enc0 to Enc7.
    ''' </summary>
    Friend WithEvents counter7 As System.Windows.Forms.TextBox
    Friend WithEvents counter6 As System.Windows.Forms.TextBox
    Friend WithEvents counter5 As System.Windows.Forms.TextBox
    Friend WithEvents counter4 As System.Windows.Forms.TextBox
    Friend WithEvents counter3 As System.Windows.Forms.TextBox
    Friend WithEvents counter2 As System.Windows.Forms.TextBox
    Friend WithEvents counter1 As System.Windows.Forms.TextBox
    Friend WithEvents counter0 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Enc0 is declared apart from Enc1 to Enc7, with Reset_counter between them, but field order
    ''' carries no meaning, so the split changes nothing.
    ''' </summary>
    Friend WithEvents Enc0 As System.Windows.Forms.CheckBox
    Friend WithEvents Reset_counter As System.Windows.Forms.Button
    Friend WithEvents Enc7 As System.Windows.Forms.CheckBox
    Friend WithEvents Enc6 As System.Windows.Forms.CheckBox
    Friend WithEvents Enc5 As System.Windows.Forms.CheckBox
    Friend WithEvents Enc4 As System.Windows.Forms.CheckBox
    Friend WithEvents Enc3 As System.Windows.Forms.CheckBox
    Friend WithEvents Enc2 As System.Windows.Forms.CheckBox
    Friend WithEvents Enc1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    ''' <summary>
    ''' A_res_c0 to A_res_c4 make five check boxes, with A_res_c4 declared after A_res_c0, so any
    ''' code that covers the whole set must include index 4.
    ''' </summary>
    Friend WithEvents A_res_c3 As System.Windows.Forms.CheckBox
    Friend WithEvents A_res_c2 As System.Windows.Forms.CheckBox
    Friend WithEvents A_res_c1 As System.Windows.Forms.CheckBox
    Friend WithEvents A_res_c0 As System.Windows.Forms.CheckBox
    Friend WithEvents A_res_c4 As System.Windows.Forms.CheckBox
    Friend WithEvents Pulisci_fall_l As System.Windows.Forms.Button
    Friend WithEvents Pulisci_risel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents syncro As System.Windows.Forms.Button
    ''' <summary>
    ''' sinc_di7 to sinc_di0 here, sinc_di15 to sinc_di9 after sinc_8_15, and sinc_di8 further down
    ''' make sixteen radio buttons, as many as there are bits in the UShort field sinc_di.
    ''' </summary>
    Friend WithEvents sinc_di7 As System.Windows.Forms.RadioButton
    Friend WithEvents sinc_di6 As System.Windows.Forms.RadioButton
    Friend WithEvents sinc_di5 As System.Windows.Forms.RadioButton
    Friend WithEvents sinc_di4 As System.Windows.Forms.RadioButton
    Friend WithEvents sinc_di3 As System.Windows.Forms.RadioButton
    Friend WithEvents sinc_di2 As System.Windows.Forms.RadioButton
    Friend WithEvents sinc_di1 As System.Windows.Forms.RadioButton
    Friend WithEvents sinc_di0 As System.Windows.Forms.RadioButton
    Friend WithEvents sinc_8_15 As System.Windows.Forms.Panel
    Friend WithEvents sinc_di15 As System.Windows.Forms.RadioButton
    Friend WithEvents sinc_di14 As System.Windows.Forms.RadioButton
    Friend WithEvents sinc_di13 As System.Windows.Forms.RadioButton
    Friend WithEvents sinc_di12 As System.Windows.Forms.RadioButton
    Friend WithEvents sinc_di11 As System.Windows.Forms.RadioButton
    Friend WithEvents sinc_di10 As System.Windows.Forms.RadioButton
    Friend WithEvents sinc_di9 As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' valore is Public and declared without a size, so it stays Nothing until an array is assigned
    ''' or ReDim runs. Reading valore(0) before then throws NullReferenceException, and ReDim
    ''' without Preserve clears any existing elements.
    ''' </summary>
    Public valore() As Integer
    ''' <summary>
    ''' input0 to input7 are Single, which holds about seven significant digits. For example, 0.1 is
    ''' stored as about 0.100000001, and 16777217 becomes 16777216 because not every integer above
    ''' 16777216 can be stored.
    ''' </summary>
    Dim input0 As Single
    Dim input1 As Single
    Dim input2 As Single
    Dim input3 As Single
    Dim input4 As Single
    Dim input5 As Single
    Dim input6 As Single
    Dim input7 As Single
    ''' <summary>
    ''' inputcjc with offcjc and inputcjc1 with offcjc1 form two pairs, matching in count the text
    ''' boxes val_cjc with offset_cjc and val_cjc_ch1 with offset_cjc_ch1.
    ''' </summary>
    Dim inputcjc As Single
    Dim offcjc As Single
    Dim inputcjc1 As Single
    Dim offcjc1 As Single
    Dim offset0 As Single
    Dim offset1 As Single
    ''' <summary>
    ''' sinc0 to sinc7 are eight Singles, the same count as the Sync_0 to Sync_7 text boxes, and
    ''' they have the same precision limits described for input0.
    ''' </summary>
    Dim sinc0 As Single
    Dim sinc1 As Single
    Dim sinc2 As Single
    Dim sinc3 As Single
    Dim sinc4 As Single
    Dim sinc5 As Single
    Dim sinc6 As Single
    Dim sinc7 As Single
    ''' <summary>
    ''' These four Singles match in count the Safe_0_3024iso to Safe_3_3024iso text boxes.
    ''' </summary>
    Dim safe0_10024 As Single
    Dim safe1_10024 As Single
    Dim safe2_10024 As Single
    Dim safe3_10024 As Single
    ''' <summary>
    ''' Integer counters range from -2147483648 to 2147483647. With overflow checking on, which is
    ''' the Visual Basic default, adding 1 to 2147483647 throws OverflowException instead of
    ''' wrapping around.
    ''' </summary>
    Dim contatore0 As Integer
    Dim contatore1 As Integer
    Dim contatore2 As Integer
    Dim contatore3 As Integer
    Dim contatore4 As Integer
    Dim contatore5 As Integer
    Dim contatore6 As Integer
    Dim contatore7 As Integer
    Dim comunicaz As Integer
    ''' <summary>
    ''' Byte fields hold 0 to 255, so converting a value outside that range, such as CByte(256) or
    ''' CByte(-1), throws OverflowException.
    ''' </summary>
    Dim velocita As Byte
    Dim canali As Integer
    Dim rtu As Byte
    Dim par As Byte
    Dim bstop As Byte
    Dim n_bit As Byte
    ''' <summary>
    ''' wdt and ritardo are Integer while the wdt_timer_dev and delay_dev text boxes hold strings,
    ''' so every transfer between them needs a conversion that can fail. For example, CInt("")
    ''' throws InvalidCastException rather than giving zero.
    ''' </summary>
    Dim wdt As Integer
    Dim ritardo As Integer
    Private Mis_Vexc As Single 'richiesta Vexc
    Dim tara As Single  'indica il valore della tara ottenuto con feature 3014
    Dim address As Integer
    ''' <summary>
    ''' UShort fields hold 0 to 65535, exactly sixteen bits, and bit n has weight 2^n. Bit 15 alone
    ''' is 32768, so a test such as (d_i And 32768) &lt;&gt; 0 works without any sign issues.
    ''' </summary>
    Dim coils As UShort
    Dim d_i As UShort
    Dim d_o As UShort
    Dim l_r As UShort
    Dim l_f As UShort
    Dim sinc_di As UShort
    ''' <summary>
    ''' pup, safe, pup_2 and safe_2 are signed Short with a range of -32768 to 32767. Unlike the
    ''' UShort fields above, a sixteen-bit pattern with the top bit set, such as 32768 or 65535,
    ''' makes CShort throw OverflowException.
    ''' </summary>
    Dim pup As Short
    Dim safe As Short
    Dim pup_2 As Short
    Dim safe_2 As Short
    ''' <summary>
    ''' In Visual Basic .NET the As clause applies to every name in the list, so fw and nomed are
    ''' both String. Both start as Nothing, and reading a member such as Length on either before
    ''' assignment throws NullReferenceException.
    ''' </summary>
    Dim fw, nomed As String
    ''' <summary>
    ''' indice and numero_canali_3000 are Byte, so 255 is their largest value, and incrementing
    ''' either past 255 throws OverflowException under default checking.
    ''' </summary>
    Dim indice As Byte
    Dim numero_canali_3000 As Byte

    ''' <summary>
    ''' At class level, Private has the same effect as Dim, so these seven Singles can be reached
    ''' only from inside Device.
    ''' </summary>
    Private cal_min_in_3010 As Single
    Private cal_max_in_3010 As Single
    Private cal_min_out_3010 As Single
    Private cal_max_out_3010 As Single
    Private soglia_max_3010 As Single
    Private soglia_min_3010 As Single
    Private isteresi_3010 As Single
    ''' <summary>
    ''' sel_grado and sel_grado1 are Byte, but the SelectedIndex of cmb_sel_grado and
    ''' cmb_sel_grado_ch1 is an Integer that is -1 when nothing is selected. Because CByte(-1)
    ''' throws OverflowException, an empty selection cannot be stored directly in these fields.
    ''' </summary>
    Private sel_grado As Byte
    Private sel_grado1 As Byte
    ''' <summary>
    ''' Misura_0 to Misura_7 and Cmb_inputtype0 to Cmb_inputtype7 form eight pairs, the same count
    ''' as input0 to input7. Misura_3 is declared earlier than the others.
    ''' </summary>
    Friend WithEvents Misura_2 As System.Windows.Forms.TextBox
    Friend WithEvents Misura_1 As System.Windows.Forms.TextBox
    Friend WithEvents Misura_0 As System.Windows.Forms.TextBox
    Friend WithEvents Label_input As System.Windows.Forms.Label
    Friend WithEvents Cmb_inputtype3 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_inputtype2 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_inputtype1 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_inputtype0 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Setting Visible to False on a Panel hides every control inside it in one step, and setting
    ''' Enabled to False disables all of them the same way.
    ''' </summary>
    Friend WithEvents Panel_AI4_7 As System.Windows.Forms.Panel
    Friend WithEvents Misura_7 As System.Windows.Forms.TextBox
    Friend WithEvents Misura_6 As System.Windows.Forms.TextBox
    Friend WithEvents Misura_5 As System.Windows.Forms.TextBox
    Friend WithEvents Misura_4 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_inputtype7 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_inputtype6 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_inputtype5 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_inputtype4 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel_dig_out_4_7 As System.Windows.Forms.Panel
    Friend WithEvents B_dig_out7 As System.Windows.Forms.Button
    Friend WithEvents B_dig_out6 As System.Windows.Forms.Button
    Friend WithEvents B_dig_out5 As System.Windows.Forms.Button
    Friend WithEvents B_dig_out4 As System.Windows.Forms.Button
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents true_add As System.Windows.Forms.TextBox
    Friend WithEvents offset_cjc As System.Windows.Forms.TextBox
    Friend WithEvents etichetta_offcjc As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents BR_3 As System.Windows.Forms.RadioButton
    Friend WithEvents BR_2 As System.Windows.Forms.RadioButton
    Friend WithEvents BR_1 As System.Windows.Forms.RadioButton
    Friend WithEvents BR_0 As System.Windows.Forms.RadioButton
    Friend WithEvents BR_7 As System.Windows.Forms.RadioButton
    Friend WithEvents BR_6 As System.Windows.Forms.RadioButton
    Friend WithEvents BR_5 As System.Windows.Forms.RadioButton
    Friend WithEvents BR_4 As System.Windows.Forms.RadioButton
    Friend WithEvents Sync_3 As System.Windows.Forms.TextBox
    Friend WithEvents Sync_2 As System.Windows.Forms.TextBox
    Friend WithEvents Sync_1 As System.Windows.Forms.TextBox
    Friend WithEvents Sync_0 As System.Windows.Forms.TextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Sync_7 As System.Windows.Forms.TextBox
    Friend WithEvents Sync_6 As System.Windows.Forms.TextBox
    Friend WithEvents Sync_5 As System.Windows.Forms.TextBox
    Friend WithEvents Sync_4 As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents WDT_EN_p As System.Windows.Forms.RadioButton
    Friend WithEvents WDT_EV_p As System.Windows.Forms.RadioButton
    Friend WithEvents PUP_EV_p As System.Windows.Forms.RadioButton
    Friend WithEvents panel_canali As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ch_en As System.Windows.Forms.TextBox
    Friend WithEvents wrt_offcjc As System.Windows.Forms.Button
    Friend WithEvents wrt_out3 As System.Windows.Forms.Button
    Friend WithEvents wrt_out2 As System.Windows.Forms.Button
    Friend WithEvents wrt_out1 As System.Windows.Forms.Button
    Friend WithEvents wrt_out0 As System.Windows.Forms.Button
    Friend WithEvents wrt_input As System.Windows.Forms.Button
    Friend WithEvents wrt_out7 As System.Windows.Forms.Button
    Friend WithEvents wrt_out6 As System.Windows.Forms.Button
    Friend WithEvents wrt_out5 As System.Windows.Forms.Button
    ''' <summary>
    ''' sinc_di8 and the fields after it use short type names such as RadioButton and Button. These
    ''' resolve to the same System.Windows.Forms types as the fully qualified names through a
    ''' namespace import, so there is no difference in type.
    ''' </summary>
    Friend WithEvents sinc_di8 As RadioButton
    Friend WithEvents Enable_tar As Button
    Friend WithEvents Label27 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label37 As Label
    Friend WithEvents wrt_add As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents addr_device As TextBox
    Friend WithEvents wrt_comm As Button
    Friend WithEvents Label64 As Label
    ''' <summary>
    ''' stop_dev and Cmb_stop_bit are both ComboBoxes. Until a choice is made, SelectedItem is
    ''' Nothing and SelectedIndex is -1, so reading either before a selection gives no usable value.
    ''' </summary>
    Friend WithEvents stop_dev As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents modality_dev As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Parity_dev As ComboBox
    Friend WithEvents baud_rate_dev As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents wrt_del As Button
    Friend WithEvents wrt_wdt As Button
    Friend WithEvents wrt_name As Button
    ''' <summary>
    ''' TextBox.MaxLength defaults to 32767 characters, so unless MaxLength is set, text typed here
    ''' is not limited to any shorter length.
    ''' </summary>
    Friend WithEvents name_dev As TextBox
    Friend WithEvents Label63 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents fw_ver_dev As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents delay_dev As TextBox
    Friend WithEvents wdt_timer_dev As TextBox
    Friend WithEvents Label42 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Lbl_safe_3024iso As Label
    Friend WithEvents Safe_3_3024iso As TextBox
    Friend WithEvents Safe_2_3024iso As TextBox
    Friend WithEvents Safe_1_3024iso As TextBox
    Friend WithEvents Safe_0_3024iso As TextBox
    Friend WithEvents pup_safe_3024iso_3 As Button
    Friend WithEvents pup_safe_3024iso_2 As Button
    Friend WithEvents pup_safe_3024iso_1 As Button
    Friend WithEvents pup_safe_3024iso_0 As Button
    Friend WithEvents pup_3024iso_3 As Button
    Friend WithEvents pup_3024iso_2 As Button
    Friend WithEvents pup_3024iso_1 As Button
    Friend WithEvents pup_3024iso_0 As Button
    Friend WithEvents Cmb_stop_bit As ComboBox
    Friend WithEvents Label43 As Label
    ''' <summary>
    ''' CheckBox.CheckedChanged fires both on user clicks and when code assigns Checked, so setting
    ''' Checked from code also runs any handler bound to this control.
    ''' </summary>
    Friend WithEvents chk_device_stop_err As CheckBox
    Friend WithEvents Panel_pup_safe_3011 As Panel
    Friend WithEvents Label45 As Label
    Friend WithEvents wrt_safe_3011_1 As Button
    Friend WithEvents wrt_safe_3011_0 As Button
    Friend WithEvents txt_safe_3011_1 As TextBox
    Friend WithEvents txt_safe_3011_0 As TextBox
    Friend WithEvents wrt_pup_3011_1 As System.Windows.Forms.Button
    Friend WithEvents wrt_pup_3011_0 As System.Windows.Forms.Button
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Panel_frequenze As System.Windows.Forms.Panel
    Friend WithEvents freq3 As System.Windows.Forms.TextBox
    Friend WithEvents freq2 As System.Windows.Forms.TextBox
    Friend WithEvents freq1 As System.Windows.Forms.TextBox
    Friend WithEvents freq0 As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents out_alarm_B As System.Windows.Forms.RadioButton
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents safe_B As System.Windows.Forms.Button
    Friend WithEvents wrt_pup As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' safe_value and pup_value hold text while safe and pup are Short, so text such as "40000"
    ''' cannot be stored in them, and converting it with CShort throws OverflowException.
    ''' </summary>
    Friend WithEvents safe_value As System.Windows.Forms.TextBox
    Friend WithEvents pup_value As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel_Digital_out_B As System.Windows.Forms.Panel
    Friend WithEvents B_dig_out15 As System.Windows.Forms.Button
    Friend WithEvents B_dig_out14 As System.Windows.Forms.Button
    Friend WithEvents B_dig_out13 As System.Windows.Forms.Button
    Friend WithEvents B_dig_out12 As System.Windows.Forms.Button
    Friend WithEvents Label48 As System.Windows.Forms.Label
    ''' <summary>
    ''' safe_value_B and pup_value_B match the Short fields safe_2 and pup_2 in count and have the
    ''' same -32768 to 32767 limit.
    ''' </summary>
    Friend WithEvents safe_value_B As System.Windows.Forms.TextBox
    Friend WithEvents pup_value_B As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents B_dig_out11 As System.Windows.Forms.Button
    Friend WithEvents B_dig_out10 As System.Windows.Forms.Button
    Friend WithEvents B_dig_out9 As System.Windows.Forms.Button
    Friend WithEvents B_dig_out8 As System.Windows.Forms.Button
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents cb_ts_3010 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_sel_grado As System.Windows.Forms.ComboBox
    Friend WithEvents bt_tar_3014 As System.Windows.Forms.Button
    ''' <summary>
    ''' SerialPort raises DataReceived, ErrorReceived and PinChanged on a secondary thread. Any
    ''' handler bound to them through WithEvents must call Invoke or BeginInvoke before it touches a
    ''' control on this form.
    ''' </summary>
    Friend WithEvents Seriale_multimetro As System.IO.Ports.SerialPort
    Friend WithEvents wrt_ID_frmw As System.Windows.Forms.Button
    ''' <summary>
    ''' Only one open SerialPort can hold a given COM port at a time, and opening a second port with
    ''' the same PortName throws UnauthorizedAccessException. The two serial port fields need
    ''' different PortName values to be open together.
    ''' </summary>
    Friend WithEvents Serialealimentatore As System.IO.Ports.SerialPort
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    ''' <summary>
    ''' Despite the chk prefix, this is a RadioButton. With AutoCheck on, clicking it again does not
    ''' clear it; it is cleared only when a sibling in the same container is checked or when code
    ''' sets Checked to False.
    ''' </summary>
    Friend WithEvents chk_comp_cjc As System.Windows.Forms.RadioButton
    Friend WithEvents cmb_sel_vecc_3025 As System.Windows.Forms.ComboBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Panel_soglie_DAT3025 As System.Windows.Forms.Panel
    Friend WithEvents txt_dels As System.Windows.Forms.TextBox
    Friend WithEvents txt_ril As System.Windows.Forms.TextBox
    Friend WithEvents txt_set As System.Windows.Forms.TextBox
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents btn_scrivi_vexc As System.Windows.Forms.Button
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Panel_pup_safe_3025 As System.Windows.Forms.Panel
    Friend WithEvents btn_safe_3025 As System.Windows.Forms.Button
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents btn_pup_3025 As System.Windows.Forms.Button
    Friend WithEvents chk_abil_soglie As System.Windows.Forms.CheckBox
    Friend WithEvents btn_w_int_soglie As System.Windows.Forms.Button
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents btn_w_del_soglie As System.Windows.Forms.Button
    Friend WithEvents btn_w_rel_soglie As System.Windows.Forms.Button
    ''' <summary>
    ''' btn_max and btn_min are radio buttons despite the btn prefix, so if they share a container
    ''' with AutoCheck on, checking one clears the other.
    ''' </summary>
    Friend WithEvents btn_max As System.Windows.Forms.RadioButton
    Friend WithEvents btn_min As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' cmb_sel_grado_ch1, chk_comp_cjc_ch1, offset_cjc_ch1, val_cjc_ch1 and wrt_offcjc_ch1 repeat
    ''' earlier control names with a _ch1 suffix. They match in count the second set of fields:
    ''' inputcjc1, offcjc1 and sel_grado1.
    ''' </summary>
    Friend WithEvents cmb_sel_grado_ch1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents chk_comp_cjc_ch1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents wrt_offcjc_ch1 As System.Windows.Forms.Button
    Friend WithEvents offset_cjc_ch1 As System.Windows.Forms.TextBox
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents val_cjc_ch1 As System.Windows.Forms.TextBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    ''' <summary>
    ''' Text in in_off_ch1 must be converted to a number before use. Converting "2.5" with CSng
    ''' depends on the culture's decimal separator, and CInt rounds half to even, so "2.5" gives 2.
    ''' </summary>
    Friend WithEvents in_off_ch1 As System.Windows.Forms.TextBox
    Friend WithEvents wrt_off_ch1 As System.Windows.Forms.Button
End Class
