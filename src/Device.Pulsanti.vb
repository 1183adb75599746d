' Routes every click on the Device form's command buttons to prepara_pulsante, each handler
' passing exactly one Command code and doing no other work. All device behaviour therefore lives
' in prepara_pulsante and depends only on the code received. The Command enum is the shared
' contract between the handlers and that method. Adding a button means three steps: add an enum
' member with a number not already used, write a handler whose Handles clause names the control's
' Click event, and add the matching block to prepara_pulsante.
Imports System
Imports System.Threading.Thread

Partial Public Class Device
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Action codes of prepara_pulsante: each selects the block If indice_pulsante = Command.X that does it.
    ''' </summary>
    Public Enum Command As Byte
        ''' <summary>
        ''' Numbering starts at 1 and then jumps to 10, so values 2 through 9 belong to no member.
        ''' Because the enum's underlying type is Byte, every member must lie in 0–255. A larger
        ''' constant is rejected at compile time.
        ''' </summary>
        WRT_INPUT = 1
        ''' <summary>
        ''' The channel-1 variants are separate codes far from their base codes: SET_OFFCJC is 10
        ''' but SET_OFFCJC_ch1 is 88, and COMP_CJC is 79 but COMP_CJC_ch1 is 89. A channel number
        ''' cannot be added to the base code to reach the ch1 code.
        ''' </summary>
        SET_OFFCJC = 10
        WRT_INITADD = 11
        WRT_COMMENT = 12
        WRT_NAME = 13
        WRT_WDTHR = 14
        WRT_DELAY = 15
        PUP_EV = 16
        WDT_EV = 17
        WDT_EN = 18
        WRT_SYNC = 19
        ''' <summary>
        ''' CNG_DOUT0 to CNG_DOUT7 are contiguous, 20 to 27. For these eight only, output n's code
        ''' is CNG_DOUT0 + n. Example: output 3 gives 20 + 3 = 23 = CNG_DOUT3.
        ''' </summary>
        CNG_DOUT0 = 20
        CNG_DOUT1 = 21
        CNG_DOUT2 = 22
        CNG_DOUT3 = 23
        CNG_DOUT4 = 24
        CNG_DOUT5 = 25
        CNG_DOUT6 = 26
        CNG_DOUT7 = 27
        ''' <summary>
        ''' WRT_PUP takes 28, the slot right after CNG_DOUT7. Outputs 8 to 15 therefore live in a
        ''' second block, CNG_DOUT8 = 69 onwards, and are not a continuation of 20–27.
        ''' </summary>
        WRT_PUP = 28
        WRT_SAFE = 29
        CL_ENC_RE = 30
        CL_ENC_FA = 31
        WRT_TIM_ADDR = 32
        ''' <summary>
        ''' ENC_0 to ENC_7 form one contiguous run, 33 to 40. Example: ENC_5 = 33 + 5 = 38.
        ''' </summary>
        ENC_0 = 33
        ENC_1 = 34
        ENC_2 = 35
        ENC_3 = 36
        ENC_4 = 37
        ENC_5 = 38
        ENC_6 = 39
        ENC_7 = 40
        RES_COUNTERS = 41
        ''' <summary>
        ''' There are only five per-counter codes, WRT_RES_COUNT_0 to WRT_RES_COUNT_4 (42 to 46),
        ''' unlike the eight ENC_ codes. RES_COUNTERS at 41 is a separate code sent by the
        ''' Reset_counter button.
        ''' </summary>
        WRT_RES_COUNT_0 = 42
        WRT_RES_COUNT_1 = 43
        WRT_RES_COUNT_2 = 44
        WRT_RES_COUNT_3 = 45
        WRT_RES_COUNT_4 = 46
        WRT_CH_ENA = 47
        ''' <summary>
        ''' WRT_OUT0 to WRT_OUT7 run 48 to 55, with WRT_ALARM following at 56. Example: WRT_OUT6 =
        ''' 48 + 6 = 54.
        ''' </summary>
        WRT_OUT0 = 48
        WRT_OUT1 = 49
        WRT_OUT2 = 50
        WRT_OUT3 = 51
        WRT_OUT4 = 52
        WRT_OUT5 = 53
        WRT_OUT6 = 54
        WRT_OUT7 = 55
        WRT_ALARM = 56
        ''' <summary>
        ''' The four 3024iso PUP codes are 57 to 60 and their SAFE partners are 61 to 64. So SAFE_n
        ''' = PUP_n + 4; for example, SAFE_2 = 59 + 4 = 63.
        ''' </summary>
        WRT_3024iso_PUP_0 = 57
        WRT_3024iso_PUP_1 = 58
        WRT_3024iso_PUP_2 = 59
        WRT_3024iso_PUP_3 = 60
        WRT_3024iso_PUP_SAFE_0 = 61
        WRT_3024iso_PUP_SAFE_1 = 62
        WRT_3024iso_PUP_SAFE_2 = 63
        WRT_3024iso_PUP_SAFE_3 = 64
        ''' <summary>
        ''' The 3011 codes pair the same way with a step of two. PUP_0 and PUP_1 are 65 and 66, and
        ''' SAFE_0 and SAFE_1 are 67 and 68, so SAFE_n = PUP_n + 2.
        ''' </summary>
        WRT_3011_PUP_0 = 65
        WRT_3011_PUP_1 = 66
        WRT_3011_PUP_SAFE_0 = 67
        WRT_3011_PUP_SAFE_1 = 68
        ''' <summary>
        ''' This second output block runs 69 to 76, so CNG_DOUT(8 + k) = 69 + k; for example,
        ''' CNG_DOUT11 = 72. Computing CNG_DOUT0 + 8 would give 28, which is WRT_PUP, so one offset
        ''' formula cannot cover all sixteen outputs.
        ''' </summary>
        CNG_DOUT8 = 69
        CNG_DOUT9 = 70
        CNG_DOUT10 = 71
        CNG_DOUT11 = 72
        CNG_DOUT12 = 73
        CNG_DOUT13 = 74
        CNG_DOUT14 = 75
        CNG_DOUT15 = 76
        RESET_MAIN = 77
        OFF_FRMWR = 78
        COMP_CJC = 79
        SET_VEXC = 80
        EN_AL = 81
        WRT_3025_PUP = 82
        WRT_3025_PUP_SAFE = 83
        ''' <summary>
        ''' The four SCRIVI_ codes, 84 to 87, are sent by the buttons in the Soglie 3025 region.
        ''' SCRIVI_MINMAX1 is the one code sent by two different buttons.
        ''' </summary>
        SCRIVI_SOGLIE_FULL = 84
        SCRIVI_SOGLIE_REL = 85
        SCRIVI_DEL_SOGLIE = 86
        SCRIVI_MINMAX1 = 87
        SET_OFFCJC_ch1 = 88
        COMP_CJC_ch1 = 89
        ''' <summary>
        ''' This is the highest code in use, so new members can take 91 to 255. Visual Basic accepts
        ''' two enum members with the same value. Reusing a number would make both members equal,
        ''' and both would select the same block.
        ''' </summary>
        WRT_OFF_STRAIN_ch1 = 90
    End Enum

#Region "Button action"

#Region "Azione bottoni"
    ''' <summary>
    ''' Every handler in this region follows the same shape. The Handles clause binds it to one
    ''' control's Click event, and sender and e are ignored. Renaming a control therefore requires
    ''' editing its Handles clause, and the action cannot depend on which control raised the event
    ''' beyond the fixed code passed.
    ''' </summary>
    Private Sub wrt_offcjc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wrt_offcjc.Click
        prepara_pulsante(Command.SET_OFFCJC)
    End Sub
    Private Sub wrt_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wrt_add.Click
        prepara_pulsante(Command.WRT_INITADD)
    End Sub
    Private Sub wrt_input_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wrt_input.Click
        prepara_pulsante(Command.WRT_INPUT)
    End Sub
    Private Sub wrt_comm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wrt_comm.Click
        prepara_pulsante(Command.WRT_COMMENT)
    End Sub
    Private Sub wrt_name_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wrt_name.Click
        prepara_pulsante(Command.WRT_NAME)
    End Sub
    Private Sub wrt_wdt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wrt_wdt.Click
        prepara_pulsante(Command.WRT_WDTHR)
    End Sub
    Private Sub wrt_del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wrt_del.Click
        prepara_pulsante(Command.WRT_DELAY)
    End Sub
    Private Sub PUP_EV_p_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PUP_EV_p.Click
        prepara_pulsante(Command.PUP_EV)
    End Sub
    Private Sub WDT_EV_p_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WDT_EV_p.Click
        prepara_pulsante(Command.WDT_EV)
    End Sub
    Private Sub WDT_EN_p_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WDT_EN_p.Click
        prepara_pulsante(Command.WDT_EN)
    End Sub
    ''' <summary>
    ''' sync_B sends WRT_SYNC (19), while the similarly named syncro button below sends WRT_TIM_ADDR
    ''' (32). These are distinct actions.
    ''' </summary>
    Private Sub sync_B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sync_B.Click
        prepara_pulsante(Command.WRT_SYNC)
    End Sub
    ''' <summary>
    ''' B_dig_out0 to B_dig_out7 each send the CNG_DOUT code with the same digit, 20 to 27.
    ''' B_dig_out8 to B_dig_out15 further down send 69 to 76.
    ''' </summary>
    Private Sub B_dig_out0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_dig_out0.Click
        prepara_pulsante(Command.CNG_DOUT0)
    End Sub
    Private Sub B_dig_out1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_dig_out1.Click
        prepara_pulsante(Command.CNG_DOUT1)
    End Sub
    Private Sub B_dig_out2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_dig_out2.Click
        prepara_pulsante(Command.CNG_DOUT2)
    End Sub
    Private Sub B_dig_out3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_dig_out3.Click
        prepara_pulsante(Command.CNG_DOUT3)
    End Sub
    Private Sub B_dig_out4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_dig_out4.Click
        prepara_pulsante(Command.CNG_DOUT4)
    End Sub
    Private Sub B_dig_out5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_dig_out5.Click
        prepara_pulsante(Command.CNG_DOUT5)
    End Sub
    Private Sub B_dig_out6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_dig_out6.Click
        prepara_pulsante(Command.CNG_DOUT6)
    End Sub
    Private Sub B_dig_out7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_dig_out7.Click
        prepara_pulsante(Command.CNG_DOUT7)
    End Sub
    ''' <summary>
    ''' wrt_pup sends the generic WRT_PUP (28), and safe_B below sends WRT_SAFE (29). The 3024iso,
    ''' 3011 and 3025 boards use their own PUP and SAFE codes.
    ''' </summary>
    Private Sub wrt_pup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wrt_pup.Click
        prepara_pulsante(Command.WRT_PUP)
    End Sub
    Private Sub safe_B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles safe_B.Click
        prepara_pulsante(Command.WRT_SAFE)
    End Sub
    ''' <summary>
    ''' Pulisci_risel sends CL_ENC_RE (30) and Pulisci_fall_l sends CL_ENC_FA (31). They are two
    ''' separate codes, not one code with a parameter.
    ''' </summary>
    Private Sub Pulisci_risel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pulisci_risel.Click
        prepara_pulsante(Command.CL_ENC_RE)
    End Sub
    Private Sub Pulisci_fall_l_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pulisci_fall_l.Click
        prepara_pulsante(Command.CL_ENC_FA)
    End Sub
    Private Sub syncro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles syncro.Click
        prepara_pulsante(Command.WRT_TIM_ADDR)
    End Sub
    ''' <summary>
    ''' Enc0 to Enc7 send ENC_0 to ENC_7, codes 33 to 40, one per button.
    ''' </summary>
    Private Sub Enc0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Enc0.Click
        prepara_pulsante(Command.ENC_0)
    End Sub
    Private Sub Enc1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Enc1.Click
        prepara_pulsante(Command.ENC_1)
    End Sub
    Private Sub Enc2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Enc2.Click
        prepara_pulsante(Command.ENC_2)
    End Sub
    Private Sub Enc3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Enc3.Click
        prepara_pulsante(Command.ENC_3)
    End Sub
    Private Sub Enc4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Enc4.Click
        prepara_pulsante(Command.ENC_4)
    End Sub
    Private Sub Enc5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Enc5.Click
        prepara_pulsante(Command.ENC_5)
    End Sub
    Private Sub Enc6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Enc6.Click
        prepara_pulsante(Command.ENC_6)
    End Sub
    Private Sub Enc7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Enc7.Click
        prepara_pulsante(Command.ENC_7)
    End Sub

    ''' <summary>
    ''' Reset_counter sends the single RES_COUNTERS code. The A_res_c0 to A_res_c4 buttons that
    ''' follow send one code each, 42 to 46.
    ''' </summary>
    Private Sub Reset_counter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reset_counter.Click
        prepara_pulsante(Command.RES_COUNTERS)
    End Sub
    Private Sub A_res_c0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles A_res_c0.Click
        prepara_pulsante(Command.WRT_RES_COUNT_0)
    End Sub
    Private Sub A_res_c1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles A_res_c1.Click
        prepara_pulsante(Command.WRT_RES_COUNT_1)
    End Sub
    Private Sub A_res_c2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles A_res_c2.Click
        prepara_pulsante(Command.WRT_RES_COUNT_2)
    End Sub
    Private Sub A_res_c3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles A_res_c3.Click
        prepara_pulsante(Command.WRT_RES_COUNT_3)
    End Sub
    Private Sub A_res_c4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles A_res_c4.Click
        prepara_pulsante(Command.WRT_RES_COUNT_4)
    End Sub
    ''' <summary>
    ''' wrt_ch_en sends WRT_CH_ENA (47). It is the only code between the counter block and the
    ''' WRT_OUT block.
    ''' </summary>
    Private Sub wrt_ch_en_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wrt_ch_en.Click
        prepara_pulsante(Command.WRT_CH_ENA)
    End Sub
    ''' <summary>
    ''' wrt_out0 to wrt_out7 map one-to-one onto WRT_OUT0 to WRT_OUT7, 48 to 55. out_alarm then
    ''' sends 56.
    ''' </summary>
    Private Sub wrt_out0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wrt_out0.Click
        prepara_pulsante(Command.WRT_OUT0)
    End Sub
    Private Sub wrt_out1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wrt_out1.Click
        prepara_pulsante(Command.WRT_OUT1)
    End Sub
    Private Sub wrt_out2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wrt_out2.Click
        prepara_pulsante(Command.WRT_OUT2)
    End Sub
    Private Sub wrt_out3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wrt_out3.Click
        prepara_pulsante(Command.WRT_OUT3)
    End Sub
    Private Sub wrt_out4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wrt_out4.Click
        prepara_pulsante(Command.WRT_OUT4)
    End Sub
    Private Sub wrt_out5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wrt_out5.Click
        prepara_pulsante(Command.WRT_OUT5)
    End Sub
    Private Sub wrt_out6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wrt_out6.Click
        prepara_pulsante(Command.WRT_OUT6)
    End Sub
    Private Sub wrt_out7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wrt_out7.Click
        prepara_pulsante(Command.WRT_OUT7)
    End Sub
    Private Sub out_alarm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles out_alarm.Click
        prepara_pulsante(Command.WRT_ALARM)
    End Sub
    '########################################3024iso#####################

    Private Sub pup_3024iso_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pup_3024iso_0.Click
        ' pup_3024iso_0 to pup_3024iso_3 send 57 to 60, and the pup_safe_3024iso_ buttons send 61
        ' to 64, matching by digit.
        prepara_pulsante(Command.WRT_3024iso_PUP_0)
    End Sub
    Private Sub pup_3024iso_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pup_3024iso_1.Click
        prepara_pulsante(Command.WRT_3024iso_PUP_1)
    End Sub
    Private Sub pup_3024iso_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pup_3024iso_2.Click
        prepara_pulsante(Command.WRT_3024iso_PUP_2)
    End Sub
    Private Sub pup_3024iso_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pup_3024iso_3.Click
        prepara_pulsante(Command.WRT_3024iso_PUP_3)
    End Sub

    Private Sub pup_safe_3024iso_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pup_safe_3024iso_0.Click
        prepara_pulsante(Command.WRT_3024iso_PUP_SAFE_0)
    End Sub
    Private Sub pup_safe_3024iso_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pup_safe_3024iso_1.Click
        prepara_pulsante(Command.WRT_3024iso_PUP_SAFE_1)
    End Sub
    Private Sub pup_safe_3024iso_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pup_safe_3024iso_2.Click
        prepara_pulsante(Command.WRT_3024iso_PUP_SAFE_2)
    End Sub
    Private Sub pup_safe_3024iso_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pup_safe_3024iso_3.Click
        prepara_pulsante(Command.WRT_3024iso_PUP_SAFE_3)
    End Sub

    '#################################################################
    'begin #### VALVE pilot device ### standard 3011 board handling ###
    Private Sub wrt_pup_3011_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wrt_pup_3011_0.Click
        ' The two 3011 PUP buttons send 65 and 66, and the two 3011 safe buttons send 67 and 68.
        prepara_pulsante(Command.WRT_3011_PUP_0)
    End Sub

    Private Sub wrt_pup_3011_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wrt_pup_3011_1.Click
        prepara_pulsante(Command.WRT_3011_PUP_1)
    End Sub

    Private Sub wrt_safe_3011_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wrt_safe_3011_0.Click
        prepara_pulsante(Command.WRT_3011_PUP_SAFE_0)
    End Sub

    Private Sub wrt_safe_3011_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wrt_safe_3011_1.Click
        prepara_pulsante(Command.WRT_3011_PUP_SAFE_1)
    End Sub
    'end ### VALVE pilot device ########################################


    Private Sub B_dig_out8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_dig_out8.Click
        ' B_dig_out8 sends 69. The second output block is offset from the first by 49, not by 8,
        ' because codes 28 to 68 are used by other actions.
        prepara_pulsante(Command.CNG_DOUT8)
    End Sub
    Private Sub B_dig_out9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_dig_out9.Click
        prepara_pulsante(Command.CNG_DOUT9)
    End Sub
    Private Sub B_dig_out10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_dig_out10.Click
        prepara_pulsante(Command.CNG_DOUT10)
    End Sub
    Private Sub B_dig_out11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_dig_out11.Click
        prepara_pulsante(Command.CNG_DOUT11)
    End Sub
    Private Sub B_dig_out12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_dig_out12.Click
        prepara_pulsante(Command.CNG_DOUT12)
    End Sub
    Private Sub B_dig_out13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_dig_out13.Click
        prepara_pulsante(Command.CNG_DOUT13)
    End Sub
    Private Sub B_dig_out14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_dig_out14.Click
        prepara_pulsante(Command.CNG_DOUT14)
    End Sub
    Private Sub B_dig_out15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_dig_out15.Click
        prepara_pulsante(Command.CNG_DOUT15)
    End Sub
    ''' <summary>
    ''' BR_4 sends RESET_MAIN (77). The control name gives no hint of the action, so the enum member
    ''' is the reference.
    ''' </summary>
    Private Sub BR_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BR_4.Click
        prepara_pulsante(Command.RESET_MAIN)
    End Sub
    ''' <summary>
    ''' wrt_ID_frmw sends OFF_FRMWR (78).
    ''' </summary>
    Private Sub wrt_ID_frmw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wrt_ID_frmw.Click
        prepara_pulsante(Command.OFF_FRMWR)
    End Sub

    ''' <summary>
    ''' chk_comp_cjc sends COMP_CJC (79) on every click. Any reading of the control's state is left
    ''' to prepara_pulsante.
    ''' </summary>
    Private Sub chk_comp_cjc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_comp_cjc.Click
        prepara_pulsante(Command.COMP_CJC)
    End Sub
    Private Sub btn_scrivi_vexc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_scrivi_vexc.Click
        prepara_pulsante(Command.SET_VEXC)
    End Sub
    Private Sub chk_abil_soglie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_abil_soglie.Click
        prepara_pulsante(Command.EN_AL)
    End Sub
    ''' <summary>
    ''' The 3025 board has one PUP code (82) and one SAFE code (83), with no per-index variants as
    ''' on the 3024iso and 3011.
    ''' </summary>
    Private Sub btn_pup_3025_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_pup_3025.Click
        prepara_pulsante(Command.WRT_3025_PUP)
    End Sub
    Private Sub btn_safe_3025_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_safe_3025.Click
        prepara_pulsante(Command.WRT_3025_PUP_SAFE)
    End Sub

#Region "Soglie 3025"
    ''' <summary>
    ''' The method name says btn_write_soglie, but the Handles clause binds it to btn_w_int_soglie.
    ''' The Handles clause, not the name, decides which control triggers SCRIVI_SOGLIE_FULL.
    ''' </summary>
    Private Sub btn_write_soglie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_w_int_soglie.Click
        prepara_pulsante(Command.SCRIVI_SOGLIE_FULL)
    End Sub
    Private Sub btn_w_rel_soglie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_w_rel_soglie.Click
        prepara_pulsante(Command.SCRIVI_SOGLIE_REL)
    End Sub
    Private Sub btn_w_del_soglie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_w_del_soglie.Click
        prepara_pulsante(Command.SCRIVI_DEL_SOGLIE)
    End Sub
    ''' <summary>
    ''' btn_min and btn_max both pass SCRIVI_MINMAX1. From the code alone, prepara_pulsante receives
    ''' the same value whichever of the two is clicked.
    ''' </summary>
    Private Sub btn_min_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_min.Click
        prepara_pulsante(Command.SCRIVI_MINMAX1)
    End Sub
    Private Sub btn_max_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_max.Click
        prepara_pulsante(Command.SCRIVI_MINMAX1)
    End Sub


#End Region 'Soglie


    ''' <summary>
    ''' The three ch1 buttons send 88, 89 and 90, the last codes defined. Code 90,
    ''' WRT_OFF_STRAIN_ch1, has no base-channel counterpart in the enum.
    ''' </summary>
    Private Sub wrt_offcjc_ch1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wrt_offcjc_ch1.Click
        prepara_pulsante(Command.SET_OFFCJC_ch1)
    End Sub
    Private Sub chk_comp_cjc_ch1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_comp_cjc_ch1.Click
        prepara_pulsante(Command.COMP_CJC_ch1)
    End Sub
    Private Sub wrt_off_ch1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wrt_off_ch1.Click
        prepara_pulsante(Command.WRT_OFF_STRAIN_ch1)
    End Sub

#End Region 'Azione bottoni
#End Region 'Button action

End Class
