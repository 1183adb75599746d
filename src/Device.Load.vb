Partial Public Class Device
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets up what the writes of prepara_pulsante read: the valore buffer, the items of the
    ''' setting combos (each SelectedIndex is the code a block sends) and the toggles' off colour.
    ''' </summary>
    Private Sub Device_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ReDim valore(8)
        For Each cmb As ComboBox In New ComboBox() {Cmb_inputtype0, Cmb_inputtype1, Cmb_inputtype2, Cmb_inputtype3, Cmb_inputtype4, Cmb_inputtype5, Cmb_inputtype6, Cmb_inputtype7}
            cmb.Items.AddRange(dispositivo.tipo_input)
        Next
        ' Baud code = index + 1, as in Prog_comm_par.
        baud_rate_dev.Items.AddRange(New String() {"2400", "4800", "9600", "19200", "38400", "57600", "115200"})
        Cmb_stop_bit.Items.AddRange(New String() {"1", "2"})
        cb_ts_3010.Items.AddRange(New String() {"ON", "OFF"})
        cmb_sel_vecc_3025.Items.AddRange(New String() {"OFF", "ON"})
        cmb_sel_grado.Items.AddRange(New String() {"°C", "°F"})
        cmb_sel_grado_ch1.Items.AddRange(New String() {"°C", "°F"})
        ' An index of -1 would go out as a negative byte.
        cmb_sel_grado.SelectedIndex = 0
        cmb_sel_grado_ch1.SelectedIndex = 0
        modality_dev.Items.AddRange(New String() {"ASCII", "RTU"})
        modality_dev.SelectedIndex = 1 'also fills stop_dev and Parity_dev
        For Each c As Control In New Control() {PUP_EV_p, WDT_EV_p, WDT_EN_p, B_dig_out0, B_dig_out1, B_dig_out2, B_dig_out3, B_dig_out4, B_dig_out5, B_dig_out6, B_dig_out7, _
                                                B_dig_out8, B_dig_out9, B_dig_out10, B_dig_out11, B_dig_out12, B_dig_out13, B_dig_out14, B_dig_out15, BR_4, chk_comp_cjc, chk_comp_cjc_ch1, btn_pup_3025, btn_safe_3025}
            c.BackColor = Color.Gray
        Next
    End Sub
End Class
