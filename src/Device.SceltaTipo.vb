' Rebuilds the serial-setting lists and shows or hides a degree selector as the user changes combo
' boxes on the device form. Picking a modality refills the stop_dev and Parity_dev lists. The
' parity entries depend on the model in dispositivo.disp, the firmware text in fw_ver_dev and the
' collaudo flag, and the first entry of each list is then selected. Changing the input type for
' channel 0 or channel 1 toggles that channel's cmb_sel_grado control, based on the model and the
' chosen index. The handlers share state only through these controls and dispositivo.disp.
Partial Public Class Device
    Inherits System.Windows.Forms.Form

    Private Sub modality_dev_SelectedIndexChanged(sender As Object, e As EventArgs) Handles modality_dev.SelectedIndexChanged
        stop_dev.Items.Clear()
        ' Index 0 and index 1 each fill both lists. Any other index, such as -1, leaves stop_dev
        ' empty and keeps the old Parity_dev items.
        If modality_dev.SelectedIndex = 0 Then
            stop_dev.Items.Clear()
            stop_dev.Items.Add("7")
            Parity_dev.Items.Clear()
            Parity_dev.Items.Add("Mark")
            Parity_dev.Items.Add("Odd")
            Parity_dev.Items.Add("Even")
            Parity_dev.Items.Add("Space")
        ElseIf modality_dev.SelectedIndex = 1 Then
            stop_dev.Items.Clear()
            stop_dev.Items.Add("8")
            Parity_dev.Items.Clear()
            Parity_dev.Items.Add("None")
            Parity_dev.Items.Add("Odd")
            Parity_dev.Items.Add("Even")
            Parity_dev.Items.Add("Space")

            ' With no firmware text, the generic None/Odd/Even/Space list from just above is kept.
            If fw_ver_dev.Text <> "" Then
                Select Case dispositivo.disp
                    Case "DAT3014", "DAT3015-I", "DAT3015-V", "DAT3016", "DAT3017-I", "DAT3017-V", "DAT3018", "DAT3019", "DAT3022", "DAT3024", "DAT3028", "DAT3130", "DAT3140", "DAT3188"
                        ' Remove(1, 3) keeps the first character plus anything after the fourth.
                        ' For example, "D123" becomes "D", but "D1234" becomes "D4" and so does
                        ' not match. The text needs at least four characters, or Remove throws.
                        If fw_ver_dev.Text.Remove(1, 3) = "D" And modality_dev.SelectedItem = "RTU" Then
                            Parity_dev.Items.Clear()
                            Parity_dev.Items.Add("None 1 stop bit")
                            Parity_dev.Items.Add("Odd 1 stop bit")
                            Parity_dev.Items.Add("Even 1 stop bit")
                            Parity_dev.Items.Add("None 2 stop bit")
                        ElseIf fw_ver_dev.Text.Remove(1, 3) <> "D" And modality_dev.SelectedItem = "RTU" Then
                            Parity_dev.Items.Clear()
                            Parity_dev.Items.Add("None")
                            Parity_dev.Items.Add("Odd")
                            Parity_dev.Items.Add("Even")
                            Parity_dev.Items.Add("Space")
                        ElseIf modality_dev.SelectedItem = "ASCII" Then
                            Parity_dev.Items.Clear()
                            Parity_dev.Items.Add("Mark")
                            Parity_dev.Items.Add("Odd")
                            Parity_dev.Items.Add("Even")
                            Parity_dev.Items.Add("Space")
                        End If
                    ' For these models only the modality text matters. The firmware text is not
                    ' read.
                    Case "DAT3016-P", "DAT3018-P", "DAT3015P-I", "DAT3015P-V", "DAT3017P-I", "DAT3017P-V"
                        If modality_dev.SelectedItem = "RTU" Then
                            Parity_dev.Items.Clear()
                            Parity_dev.Items.Add("None 1 stop bit")
                            Parity_dev.Items.Add("Odd 1 stop bit")
                            Parity_dev.Items.Add("Even 1 stop bit")
                            Parity_dev.Items.Add("None 2 stop bit")
                        Else
                            Parity_dev.Items.Clear()
                            Parity_dev.Items.Add("Mark")
                            Parity_dev.Items.Add("Odd")
                            Parity_dev.Items.Add("Even")
                            Parity_dev.Items.Add("Space")
                        End If


                    Case "DAT10014", "DAT10015", "DAT10016", "DAT10017-I", "DAT10017-V", "DAT10018", "DAT10019", "DAT10130", "DAT10148", "DAT10188"
                        ' Mid takes the text from its fourth character, and Val reads the leading
                        ' number. For example, "ABC2" gives 2, which is greater than 1, so the
                        ' stop-bit list is used. A set collaudo flag forces that list for any
                        ' firmware.
                        If Val(Mid(fw_ver_dev.Text.ToString, 4)) > 1 Or collaudo Then
                            Parity_dev.Items.Clear()
                            Parity_dev.Items.Add("None 1 stop bit")
                            Parity_dev.Items.Add("Odd 1 stop bit")
                            Parity_dev.Items.Add("Even 1 stop bit")
                            Parity_dev.Items.Add("None 2 stop bit")
                        Else
                            Parity_dev.Items.Clear()
                            Parity_dev.Items.Add("None")
                            Parity_dev.Items.Add("Odd")
                            Parity_dev.Items.Add("Even")
                            Parity_dev.Items.Add("Space")
                        End If

                End Select

            End If
        End If

        ' Resetting both selections makes every rebuilt list show its first entry. If stop_dev was
        ' left empty, setting index 0 throws.
        stop_dev.SelectedIndex = 0

        Parity_dev.SelectedIndex = 0

    End Sub

    Private Sub Cmb_inputtype0_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_inputtype0.SelectedIndexChanged


        ' For models not tested here, cmb_sel_grado keeps its current visibility. An index of -1
        ' falls to Case Else and shows it.
        If dispositivo.disp = "DAT1485" Then
            Select Case Cmb_inputtype0.SelectedIndex
                Case 0, 1, 2, 3, 12, 13, 18, 19
                    cmb_sel_grado.Visible = False
                Case Else
                    cmb_sel_grado.Visible = True

            End Select

        End If
        ' Each model hides the degree selector for its own set of input-type indexes and shows it
        ' for every other index.
        If dispositivo.disp = "DAT2016" Then
            Select Case Cmb_inputtype0.SelectedIndex
                Case 0, 1, 2
                    cmb_sel_grado.Visible = False
                Case Else
                    cmb_sel_grado.Visible = True
            End Select
        End If
        If dispositivo.disp = "DAT2014" Then
            Select Case Cmb_inputtype0.SelectedIndex
                Case 0, 1, 6, 7
                    cmb_sel_grado.Visible = False
                Case Else

                    cmb_sel_grado.Visible = True
            End Select
        End If
    End Sub

    Private Sub Cmb_inputtype1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_inputtype1.SelectedIndexChanged
        ' Mirrors the channel 0 rules for DAT2016 and DAT2014, applied to the channel 1 selector.
        ' DAT1485 has no channel 1 rule, so cmb_sel_grado_ch1 is left as it is.
        If dispositivo.disp = "DAT2016" Then
            Select Case Cmb_inputtype1.SelectedIndex
                Case 0, 1, 2
                    cmb_sel_grado_ch1.Visible = False
                Case Else
                    cmb_sel_grado_ch1.Visible = True
            End Select
        End If
        If dispositivo.disp = "DAT2014" Then
            Select Case Cmb_inputtype1.SelectedIndex
                Case 0, 1, 6, 7
                    cmb_sel_grado_ch1.Visible = False
                Case Else
                    cmb_sel_grado_ch1.Visible = True
            End Select
        End If
    End Sub
#Region "ItemSelChange"

#End Region

End Class
