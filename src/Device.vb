<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Device
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach through Handles clauses. Assigning a different control to one
    ''' of these fields detaches those handlers from the old control and attaches them to the new
    ''' one. Setting a field to Nothing silently drops its handlers.
    ''' </summary>
    Friend WithEvents button_single_poll As System.Windows.Forms.Button
    Friend WithEvents Button_continuos As System.Windows.Forms.Button
    Friend WithEvents Label_principale As System.Windows.Forms.Label
    Friend WithEvents Panel_Dig_input As System.Windows.Forms.Panel
    ''' <summary>
    ''' A RadioButton with AutoCheck on clears the other radio buttons in the same container when it
    ''' is checked. These controls show independent states side by side, so they only stay
    ''' independent with AutoCheck off or with one container each. This applies to every RadioButton
    ''' group on this form.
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
    Friend WithEvents Dig_InRL7 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_InRL6 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_InRL5 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_InRL4 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_InRL3 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_InRL2 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_InRL1 As System.Windows.Forms.RadioButton
    Friend WithEvents Dig_InRL0 As System.Windows.Forms.RadioButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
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
    Friend WithEvents val_cjc As System.Windows.Forms.TextBox
    Friend WithEvents etichetta_cjc As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Misura_3 As System.Windows.Forms.TextBox
    Friend WithEvents wrt_out4 As System.Windows.Forms.Button
    Friend WithEvents wrt_ch_en As System.Windows.Forms.Button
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
    Friend WithEvents counter7 As System.Windows.Forms.TextBox
    Friend WithEvents counter6 As System.Windows.Forms.TextBox
    Friend WithEvents counter5 As System.Windows.Forms.TextBox
    Friend WithEvents counter4 As System.Windows.Forms.TextBox
    Friend WithEvents counter3 As System.Windows.Forms.TextBox
    Friend WithEvents counter2 As System.Windows.Forms.TextBox
    Friend WithEvents counter1 As System.Windows.Forms.TextBox
    Friend WithEvents counter0 As System.Windows.Forms.TextBox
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
    Friend WithEvents A_res_c3 As System.Windows.Forms.CheckBox
    Friend WithEvents A_res_c2 As System.Windows.Forms.CheckBox
    Friend WithEvents A_res_c1 As System.Windows.Forms.CheckBox
    Friend WithEvents A_res_c0 As System.Windows.Forms.CheckBox
    Friend WithEvents A_res_c4 As System.Windows.Forms.CheckBox
    Friend WithEvents Pulisci_fall_l As System.Windows.Forms.Button
    Friend WithEvents Pulisci_risel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents syncro As System.Windows.Forms.Button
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
    ''' The array is declared without a size, so it is Nothing until ReDim or an assignment gives it
    ''' storage. Indexing it before then throws NullReferenceException. It is Public, so code
    ''' outside Device can replace or resize it at any time.
    ''' </summary>
    Public valore() As Integer
    ''' <summary>
    ''' Dim at class level is Private. Numeric fields start at zero, so any value read from them
    ''' before it is first assigned is 0 rather than an error.
    ''' </summary>
    Dim input0 As Single
    Dim input1 As Single
    Dim input2 As Single
    Dim input3 As Single
    Dim input4 As Single
    Dim input5 As Single
    Dim input6 As Single
    Dim input7 As Single
    Dim inputcjc As Single
    Dim offcjc As Single
    Dim inputcjc1 As Single
    Dim offcjc1 As Single
    Dim offset0 As Single
    Dim offset1 As Single
    Dim sinc0 As Single
    Dim sinc1 As Single
    Dim sinc2 As Single
    Dim sinc3 As Single
    Dim sinc4 As Single
    Dim sinc5 As Single
    Dim sinc6 As Single
    Dim sinc7 As Single
    Dim safe0_10024 As Single
    Dim safe1_10024 As Single
    Dim safe2_10024 As Single
    Dim safe3_10024 As Single
    ''' <summary>
    ''' Integer is signed 32-bit. A count above 2147483647 cannot be stored and throws
    ''' OverflowException on conversion, so an unsigned 32-bit count in its upper half does not fit
    ''' here.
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
    ''' Byte ranges from 0 to 255. Storing a larger Integer here throws OverflowException under
    ''' default overflow checks. The same limit applies to rtu, par, bstop, n_bit, indice,
    ''' numero_canali_3000, sel_grado and sel_grado1.
    ''' </summary>
    Dim velocita As Byte
    Dim canali As Integer
    Dim rtu As Byte
    Dim par As Byte
    Dim bstop As Byte
    Dim n_bit As Byte
    Dim wdt As Integer
    Dim ritardo As Integer
    ''' <summary>
    ''' Single keeps about seven significant digits. A value read back after arithmetic can differ
    ''' from what was typed in the last digit, so comparisons against typed values should allow a
    ''' tolerance.
    ''' </summary>
    Private Mis_Vexc As Single 'richiesta Vexc
    Dim tara As Single  'indica il valore della tara ottenuto con feature 3014
    ''' <summary>
    ''' address is an Integer while a Byte holds only 0 to 255. Narrowing it to a Byte throws
    ''' OverflowException when the value is above 255 or negative.
    ''' </summary>
    Dim address As Integer
    ''' <summary>
    ''' UShort holds exactly 16 bits, from 0 to 65535. Bit n is the value 2^n: bit 0 is 1 and bit 15
    ''' is 32768. Assigning a negative number, or one above 65535, throws OverflowException under
    ''' default overflow checks. The same rule applies to d_i, d_o, l_r, l_f and sinc_di below.
    ''' Testing bit 15 of a value read back as Short therefore needs a conversion that keeps the bit
    ''' pattern, not CUShort.
    ''' </summary>
    Dim coils As UShort
    Dim d_i As UShort
    Dim d_o As UShort
    Dim l_r As UShort
    Dim l_f As UShort
    Dim sinc_di As UShort
    ''' <summary>
    ''' Short is signed, from -32768 to 32767. A 16-bit word above 32767 held in an Integer or
    ''' UShort will not fit. Under VB's default overflow checks, converting it throws
    ''' OverflowException rather than wrapping to a negative value. For example, CShort(40000)
    ''' throws, while &amp;H9C40S is a valid literal for -25536. pup_2 and safe_2 below follow the
    ''' same rule.
    ''' </summary>
    Dim pup As Short
    Dim safe As Short
    Dim pup_2 As Short
    Dim safe_2 As Short
    ''' <summary>
    ''' The single As String covers both names, so fw and nomed are both String. Both start as
    ''' Nothing. String.Length or a method call on either one throws until it is assigned, although
    ''' VB's = comparison treats Nothing as equal to an empty string.
    ''' </summary>
    Dim fw, nomed As String
    Dim indice As Byte
    Dim numero_canali_3000 As Byte

    ''' <summary>
    ''' Private here gives the same access as the Dim fields above. These are only reachable inside
    ''' Device.
    ''' </summary>
    Private cal_min_in_3010 As Single
    Private cal_max_in_3010 As Single
    Private cal_min_out_3010 As Single
    Private cal_max_out_3010 As Single
    Private soglia_max_3010 As Single
    Private soglia_min_3010 As Single
    Private isteresi_3010 As Single
    Private sel_grado As Byte
    Private sel_grado1 As Byte
End Class
