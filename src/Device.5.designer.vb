Partial Class Device
    Inherits System.Windows.Forms.Form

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
    Friend WithEvents btn_max As System.Windows.Forms.RadioButton
    Friend WithEvents btn_min As System.Windows.Forms.RadioButton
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
    Friend WithEvents in_off_ch1 As System.Windows.Forms.TextBox
    Friend WithEvents wrt_off_ch1 As System.Windows.Forms.Button
End Class
