' Runs a Modbus terminal window. The function combo decides which request fields, panels and
' labels are shown, and the Start/Stop button calls send_term_Click over and over until
' stop_misura becomes true. The form shares state with the rest of the program through fields such
' as stop_misura, the lingua_i/lingua_e/lingua_f language flags, collaudo and comando, and it
' locks Form1's menu while polling. Load must run first, because it fills the combo lists, and the
' combo indices that the other handlers test or set depend on that fill order. Helper buttons
' convert integers and floats to bytes and back through shared result fields, and can copy float
' bytes into the EEPROM write fields.
Partial Public Class terminale_comunicazione
    Inherits System.Windows.Forms.Form


   ''' <summary>
   ''' Toggles continuous polling. A click while the caption is "Start" clears stop_misura, locks
   ''' Form1's menu and loops calling send_term_Click. The loop pumps messages with DoEvents, so a
   ''' second click re-enters this handler with the caption "Stop", sets stop_misura True and
   ''' returns. The loop in the outer call then ends at its next test.
   ''' </summary>
   Private Sub start_comm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles start_comm.Click


        ' Any runtime error here ends the handler at fine, including one raised inside
        ' send_term_Click during the loop. The caption and menu are restored to the stopped
        ' state and the error is shown.
        On Error GoTo fine
        problema = False
        device_send = False
        terminale_send = 1

        ' When no run is active, the caption is forced to "Start" so the toggle below begins a new
        ' run. The nested Stop click arrives with stop_misura False, so it keeps the "Stop"
        ' caption and takes the stop branch.
        If stop_misura Then
            send_term.Enabled = True
            start_comm.Text = "Start"
        End If

        ' The open-port check applies only to serial mode; with abilita_tcp set, the run starts
        ' without checking any connection here.
        If abilita_tcp = False Then
            If Form1.SerialPort1.IsOpen = False Then
                ' If none of the three language flags is set, no message appears, but the handler
                ' still marks the run stopped and exits.
                If lingua_i = True Then
                    MsgBox("Porta Com non aperta", MsgBoxStyle.Information)
                ElseIf lingua_e = True Then
                    MsgBox("Port not open", MsgBoxStyle.Information)
                ElseIf lingua_f = True Then
                    MsgBox("Port non ouvert", MsgBoxStyle.Information)
                End If
                ' Marks the run stopped, so the next click takes the restart path at the top of
                ' this handler.
                stop_misura = 1

                Exit Sub
            End If
        End If

        ' Manual sending is disabled before the toggle; each branch below then sets it again to
        ' match the new state.
        send_term.Enabled = False

        ' The caption itself holds the run state: "Start" means idle, and "Stop" means a loop is
        ' running in an outer call of this handler. The texts are compared literally, so
        ' translating the caption elsewhere would break these tests.
        If start_comm.Text = "Start" Then
            stop_misura = False
            Form1.MenuStrip1.Enabled = False
            Form1.Chiudi_com.Enabled = True
            start_comm.Text = "Stop"
            send_term.Enabled = False
        ElseIf start_comm.Text = "Stop" Then
            ' This branch normally runs inside the DoEvents of the running loop; it only flips the
            ' flag and the UI, and the outer loop notices stop_misura when it next tests it.
            stop_misura = True
            Form1.Chiudi_com.Enabled = True
            Form1.MenuStrip1.Enabled = True
            start_comm.Text = "Start"
            send_term.Enabled = True
        End If

        If problema = True Then

            GoTo fine
        End If
        ' Each pass first processes pending window messages and then sends one request. Example:
        ' click Start, three passes send three requests, then Stop is clicked during the fourth
        ' DoEvents. The fourth send still runs, and only then does the While test see True and end
        ' the loop.
        While Not stop_misura
            Application.DoEvents()
            Call send_term_Click(Me, System.EventArgs.Empty)
        End While
        Exit Sub

' Reached on any runtime error or by the jump above, and leaves the form idle with the menu
' unlocked. Err.Number is 0 when arriving by GoTo, so a message appears only for a real error.
fine:
        stop_misura = True
        Form1.MenuStrip1.Enabled = True
        start_comm.Text = "Start"
        send_term.Enabled = True
        If Err.Number <> 0 Then MsgBox(Err.Description, MsgBoxStyle.Critical)

    End Sub

    ''' <summary>
    ''' Builds the combo lists and localised texts for the window. The order in which Sel_funz_combo
    ''' entries are added here fixes the index each function has in the other handlers.
    ''' </summary>
    Private Sub terminale_comunicazione_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Gr_test_reg.Visible = False
        btn_set_same.Visible = False

        ' The 17 data type names are added only to cmb_type_0; the other 31 combos receive the
        ' same entries in the same order, so a given index means the same type in all 32 lists.
        cmb_type_0.Items.Add("Bin")
        cmb_type_0.Items.Add("Hex")
        cmb_type_0.Items.Add("uInt16")
        cmb_type_0.Items.Add("Int16")
        cmb_type_0.Items.Add("UInt32_BigEndian")
        cmb_type_0.Items.Add("UInt32_LittleEndian")
        cmb_type_0.Items.Add("UInt32_BigEndian BS")
        cmb_type_0.Items.Add("UInt32_LittleEndian BS")
        cmb_type_0.Items.Add("Int32_BigEndian")
        cmb_type_0.Items.Add("Int32_LittleEndian")
        cmb_type_0.Items.Add("Int32_BigEndian BS")
        cmb_type_0.Items.Add("Int32_LittleEndian BS")
        cmb_type_0.Items.Add("Flt32_BigEndian")
        cmb_type_0.Items.Add("Flt32_LittleEndian")
        cmb_type_0.Items.Add("Flt32_BigEndian BS")
        cmb_type_0.Items.Add("Flt32_LittleEndian BS")
        cmb_type_0.Items.Add("ASCII")

        ' The upper bound is Count - 1, so the array holds exactly the 17 items, and that one
        ' array is passed to all 31 AddRange calls.
        Dim items((cmb_type_0.Items.Count) - 1) As Object
        cmb_type_0.Items.CopyTo(items, 0)
        cmb_type_1.Items.AddRange(items)
        cmb_type_2.Items.AddRange(items)
        cmb_type_3.Items.AddRange(items)
        cmb_type_4.Items.AddRange(items)
        cmb_type_5.Items.AddRange(items)
        cmb_type_6.Items.AddRange(items)
        cmb_type_7.Items.AddRange(items)
        cmb_type_8.Items.AddRange(items)
        cmb_type_9.Items.AddRange(items)
        cmb_type_10.Items.AddRange(items)
        cmb_type_11.Items.AddRange(items)
        cmb_type_12.Items.AddRange(items)
        cmb_type_13.Items.AddRange(items)
        cmb_type_14.Items.AddRange(items)
        cmb_type_15.Items.AddRange(items)
        cmb_type_16.Items.AddRange(items)
        cmb_type_17.Items.AddRange(items)
        cmb_type_18.Items.AddRange(items)
        cmb_type_19.Items.AddRange(items)
        cmb_type_20.Items.AddRange(items)
        cmb_type_21.Items.AddRange(items)
        cmb_type_22.Items.AddRange(items)
        cmb_type_23.Items.AddRange(items)
        cmb_type_24.Items.AddRange(items)
        cmb_type_25.Items.AddRange(items)
        cmb_type_26.Items.AddRange(items)
        cmb_type_27.Items.AddRange(items)
        cmb_type_28.Items.AddRange(items)
        cmb_type_29.Items.AddRange(items)
        cmb_type_30.Items.AddRange(items)
        cmb_type_31.Items.AddRange(items)

        ' Only cmb_type_0 gets a selection here; index 2 is uInt16 in the list above, and
        ' copia_tip_in is called after that selection is made.
        cmb_type_0.SelectedIndex = 2
        copia_tip_in()

        Label81.Visible = False
        val_sub_func.Visible = False

        ' In collaudo mode the calculator panel is shown and two EEPROM functions are appended to
        ' the list below. Without collaudo, and with a language flag set, indices 10 and 11 do not
        ' exist, so Case 10 and Case 11 of the selection handler cannot be reached.
        If collaudo Then
            Panello_calcolatore.Visible = True
        Else
            Gr_test_reg.Visible = False
            Panello_calcolatore.Visible = False
        End If

        If lingua_i = True Then
            Me.Text = "Terminale Modbus"
            Label1.Text = "Indirizzo"
            Label2.Text = "Funzione"
            Label7.Text = "Contatore Byte"
            send_term.Text = "Invia"
            ' The prompt is added before the function names, so it sits at index 0 and the
            ' functions start at 1. Sel_funz_combo_SelectedIndexChanged, Button1_Click and
            ' btn_copia_byte_Click rely on these positions: 1 FC01, 2 FC02, 3 FC03, 4 FC04, 5
            ' FC05, 6 FC06, 7 FC15, 8 FC16, 9 FC23, and 10 and 11 for the two EEPROM entries. If
            ' no language flag is set, no prompt is added and every index shifts down by one.
            Sel_funz_combo.Items.Add("Selezionare funzione:")
            Label46.Text = "Indicare in contatore byte il valore del numero di byte da scrivere; 2 bytes (H & L) scrivono un registro da 16 bit"
        ElseIf lingua_e = True Then
            Me.Text = "Modbus Terminal"
            Label1.Text = "Address"
            Label2.Text = "Function"
            Label7.Text = "Byte Counter"
            send_term.Text = "Send"
            Sel_funz_combo.Items.Add("Select function:")
            Label46.Text = "Write in Counter the value of the number of bytes to write; 2 bytes (H & L) write a register of 16 bit"

        ElseIf lingua_f = True Then
            Me.Text = "Modbus Terminal"

            Label1.Text = "Adresse"
            Label2.Text = "Fonction"
            Label7.Text = "Byte Counter"
            send_term.Text = "Envoyer"
            Sel_funz_combo.Items.Add("Sélectionnez la fonction:")
            Label46.Text = "Écrire in Counter la valeur du nombre de bytes à écrire; 2 bytes (H & L) écrivent un registre de 16 bits"

        End If
        Sel_funz_combo.Items.Add("01 - Read coil status")
        Sel_funz_combo.Items.Add("02 - Read input status")
        Sel_funz_combo.Items.Add("03 - Read holding registers")
        Sel_funz_combo.Items.Add("04 - Read input register")
        Sel_funz_combo.Items.Add("05 - Write single coil")
        Sel_funz_combo.Items.Add("06 - Write single register")
        Sel_funz_combo.Items.Add("15 - Write multiple coil")
        Sel_funz_combo.Items.Add("16 - Write multiple registers")
        Sel_funz_combo.Items.Add("23 - Read/Write 4X registers")
        If collaudo Then Sel_funz_combo.Items.Add("20 - 2: Read Eeprom")
        If collaudo Then Sel_funz_combo.Items.Add("20 - 4: Write Eeprom")


        ' The list was just filled, so moving to index 0 raises SelectedIndexChanged. No Case
        ' matches 0, so only the blocks after that handler's Select run: they hide the coil tables
        ' and enable numero_r. The lines that follow then hide the register fields until a
        ' function is chosen.
        Sel_funz_combo.SelectedIndex = 0
        addr.Text = "1"
        Panel_multi.Visible = False
        btn_set.Visible = False
        st_h.Visible = False
        st_l.Visible = False
        nreg_l.Visible = False
        n_reg_h.Visible = False
        Label3.Visible = False
        Label4.Visible = False
        Label5.Visible = False
        Label6.Visible = False
        Label47.Visible = False
        TableLayoutPanel1.Visible = False
        Label48.Visible = False
        TableLayoutPanel2.Visible = False

    End Sub


    ''' <summary>
    ''' Reconfigures the request fields for the chosen function. The Select sets the per-function
    ''' buttons, labels and read/write field pair. The blocks after it then handle the coil tables
    ''' (indices 1, 2, 5 and 7) and Panel_multi for indices 8 to 11, which can override what a Case
    ''' set.
    ''' </summary>
    Private Sub Sel_funz_combo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sel_funz_combo.SelectedIndexChanged

        Select Case Sel_funz_combo.SelectedIndex
            ' FC01 and FC02 are reads, so the multi-value panel is hidden and both single and
            ' looping sends are allowed. Their coil table is shown after the Select with every
            ' checkbox disabled.
            Case 1, 2
                btn_set.Visible = False
                btn_set_same.Visible = False

                Panel_multi.Visible = False
                send_term.Enabled = True
                start_comm.Enabled = True

                Label81.Visible = False
                val_sub_func.Visible = False
                Label43.Text = "Start coil"
                If lingua_i = True Then
                    Label48.Text = "Stato coil" & vbCrLf & "tick => bit = 1"
                    Label44.Text = "N°Coil"
                    Label45.Text = "Indirizzo: 10002->1 o 00002->1"
                ElseIf lingua_e = True Then
                    Label48.Text = "Coil status" & vbCrLf & "tick => bit = 1"
                    Label44.Text = "N°Coil"
                    Label45.Text = "Addressing: 10002->1 or 00002->1"
                ElseIf lingua_f = True Then
                    Label48.Text = "Coil status" & vbCrLf & "tick => bit = 1"
                    Label44.Text = "N°Coil"
                    Label45.Text = "Adressage: 10002->1 ou 00002->1"
                End If
                Label45.Visible = True

                Label66.Visible = False
                Label67.Visible = False
                start_r_w23.Visible = False
                numero_r_w23.Visible = False
            Case 3, 4, 5, 6
                ' FC03 and FC04 reset and show Panel_multi and disable both send buttons. Nothing
                ' in this handler enables them again for these indices, which is why Button1_Click
                ' re-enables send_term itself after selecting index 4.
                If Sel_funz_combo.SelectedIndex = 3 Or Sel_funz_combo.SelectedIndex = 4 Then
                    Call resetta_panel_multi()
                    Panel_multi.Visible = True
                    send_term.Enabled = False
                    start_comm.Enabled = False
                    btn_set.Visible = True
                    btn_set_same.Visible = True
                Else
                    send_term.Enabled = True
                    start_comm.Enabled = True
                    Panel_multi.Visible = False
                    btn_set.Visible = False
                    btn_set_same.Visible = False
                End If
                Label81.Visible = False
                val_sub_func.Visible = False
                ' Index 5 (FC05) is the only one in this group addressed as a coil; 3, 4 and 6 get
                ' register labels. Indices 5 and 6 then overwrite Label44 with a value caption,
                ' since they write one value rather than a count.
                If Sel_funz_combo.SelectedIndex <> 5 Then
                    Label44.Text = "N°Reg"
                    Label43.Text = "Start reg"
                    If lingua_i = True Then
                        Label45.Text = "Indirizzo: 40002->1 o 30002->1"
                    ElseIf lingua_e = True Then
                        Label45.Text = "Addressing: 40002->1 or 30002->1"
                    ElseIf lingua_f = True Then
                        Label45.Text = "Addressage: 40002->1 ou 30002->1"
                    End If
                Else
                    Label43.Text = "Start coil"
                    If lingua_i = True Then
                        Label45.Text = "Indirizzo: 10002->1 o 00002->1"
                    ElseIf lingua_e = True Then
                        Label45.Text = "Addressing: 10002->1 or 00002->1"
                    ElseIf lingua_f = True Then
                        Label45.Text = "Addressage: 10002->1 ou 00002->1"
                    End If

                End If

                If Sel_funz_combo.SelectedIndex = 5 Or Sel_funz_combo.SelectedIndex = 6 Then
                    If lingua_i = True Then
                        Label44.Text = "Valore"
                    ElseIf lingua_e = True Then
                        Label44.Text = "Value"
                    ElseIf lingua_f = True Then
                        Label44.Text = "Valeur"
                    End If

                End If

                Label45.Visible = True
                Label66.Visible = False
                Label67.Visible = False
                start_r_w23.Visible = False
                numero_r_w23.Visible = False
            ' FC15: the coil count comes from numero_c and the bit values from the checkbox table,
            ' both prepared after the Select.
            Case 7
                send_term.Enabled = True
                start_comm.Enabled = True

                Panel_multi.Visible = False
                btn_set.Visible = False
                btn_set_same.Visible = False

                Label81.Visible = False
                val_sub_func.Visible = False
                Label43.Text = "Start coil"
                If lingua_i = True Then
                    Label48.Text = "Stato coil"
                    Label44.Text = "Val Coil"
                    Label45.Text = "Indirizzo: 10002->1 o 00002->1"
                ElseIf lingua_e = True Then
                    Label48.Text = "Coil status"
                    Label44.Text = "Coil val"
                    Label45.Text = "Addressing: 10002->1 or 00002->1"
                ElseIf lingua_f = True Then
                    Label48.Text = "Coil status"
                    Label44.Text = "Coil val"
                    Label45.Text = "Addressage: 10002->1 ou 00002->1"

                End If
                Label45.Visible = True
                Label66.Visible = False
                Label67.Visible = False
                start_r_w23.Visible = False
                numero_r_w23.Visible = False
            Case 8
                btn_set.Visible = False
                btn_set_same.Visible = False

                send_term.Enabled = True
                start_comm.Enabled = True

                ' FC16 and FC23 call abilita_panel_multi without the reset used for FC03/FC04;
                ' Panel_multi itself is made visible after the Select for indices 8, 9 and 11.
                Call abilita_panel_multi()

                Label81.Visible = False
                val_sub_func.Visible = False
                Label43.Text = "Start reg"
                Label44.Text = "N°Reg"
                If lingua_i = True Then
                    Label45.Text = "Indirizzo: 40002->1 o 30002->1"
                ElseIf lingua_e = True Then
                    Label45.Text = "Addressing: 40002->1 or 30002->1"
                ElseIf lingua_f = True Then
                    Label45.Text = "Addressage: 40002->1 ou 30002->1"
                End If
                Label45.Visible = True
                Label66.Visible = False
                Label67.Visible = False
                start_r_w23.Visible = False
                numero_r_w23.Visible = False
            Case 9
                btn_set.Visible = False
                btn_set_same.Visible = False

                send_term.Enabled = True
                start_comm.Enabled = True

                Call abilita_panel_multi()

                Label81.Visible = False
                val_sub_func.Visible = False
                Label43.Text = "Read Start reg"
                Label44.Text = "Read N°Reg"
                If lingua_i = True Then
                    Label45.Text = "Indirizzo: 40002->1"
                ElseIf lingua_e = True Then
                    Label45.Text = "Addressing: 40002->1"
                ElseIf lingua_f = True Then
                    Label45.Text = "Addressage: 40002->1"
                End If

                Label45.Visible = True
                ' FC23 is the only function that shows the second start/count pair, used for the
                ' write half, while the usual fields are relabelled for the read half.
                Label67.Text = "Write Start reg"
                Label66.Text = "Write N°Reg"
                Label66.Visible = True
                Label67.Visible = True
                start_r_w23.Visible = True
                numero_r_w23.Visible = True
            ' Read EEPROM: the sub-function box gets 2 and Panel_multi is hidden after the Select,
            ' whereas Case 11 writes 4. The labels in these two cases are not localised.
            Case 10
                btn_set.Visible = False
                btn_set_same.Visible = False

                send_term.Enabled = True
                start_comm.Enabled = True

                Label81.Visible = True
                val_sub_func.Visible = True
                Label47.Visible = True
                val_sub_func.Text = "2"
                Label44.Text = "N°Reg"
                Label43.Text = "Start reg/coil"
                numero_r.Visible = True
                Label44.Visible = True
                Label45.Visible = False
                Label66.Visible = False
                Label67.Visible = False
                start_r_w23.Visible = False
                numero_r_w23.Visible = False
            Case 11
                btn_set.Visible = False
                btn_set_same.Visible = False

                send_term.Enabled = True
                start_comm.Enabled = True

                Call abilita_panel_multi()

                Label81.Visible = True
                cnt.Visible = False
                val_sub_func.Visible = True
                Label47.Visible = True
                Label46.Visible = False
                Label7.Visible = False
                val_sub_func.Text = "4"
                Label44.Text = "N°Reg"
                Label43.Text = "Start reg/coil"
                numero_r.Visible = True
                Label44.Visible = True
                Label45.Visible = False
                Label66.Visible = False
                Label67.Visible = False
                start_r_w23.Visible = False
                numero_r_w23.Visible = False
        End Select

        ' FC05 writes one coil, so numero_r is locked and its value comes from B_coil_on (255) or
        ' B_coil_off (0). Label47 is Italian only when lingua_i is set; French gets the English
        ' text.
        If Sel_funz_combo.SelectedIndex = 5 Then
            Label47.Visible = True
            TableLayoutPanel1.Visible = True
            numero_r.Enabled = False
            If lingua_i = True Then
                Label47.Text = "Stato coil"
            Else
                Label47.Text = "Coil status"
            End If
        Else
            Label47.Visible = False
            TableLayoutPanel1.Visible = False
            numero_r.Enabled = True
        End If
        ' The coil status table is shown for FC01, FC02 and FC15, always starting with all 16
        ' checkboxes disabled. Setting numero_c to "0" raises numero_c_TextChanged when the text
        ' differs; for FC15 that unchecks every box and clears the address labels, and for FC01
        ' and FC02 that handler does nothing.
        If Sel_funz_combo.SelectedIndex = 7 Or Sel_funz_combo.SelectedIndex = 1 Or Sel_funz_combo.SelectedIndex = 2 Then
            Label48.Visible = True
            TableLayoutPanel2.Visible = True
            If Sel_funz_combo.SelectedIndex = 7 Then Label65.Visible = True Else Label65.Visible = False
            If Sel_funz_combo.SelectedIndex = 7 Then numero_c.Visible = True Else numero_c.Visible = False
            numero_c.Text = "0"
            CheckBox1.Enabled = False
            CheckBox2.Enabled = False
            CheckBox3.Enabled = False
            CheckBox4.Enabled = False
            CheckBox5.Enabled = False
            CheckBox6.Enabled = False
            CheckBox7.Enabled = False
            CheckBox8.Enabled = False
            CheckBox9.Enabled = False
            CheckBox10.Enabled = False
            CheckBox11.Enabled = False
            CheckBox12.Enabled = False
            CheckBox13.Enabled = False
            CheckBox14.Enabled = False
            CheckBox15.Enabled = False
            CheckBox16.Enabled = False
            ' For FC15, numero_r is locked as well.
            If Sel_funz_combo.SelectedIndex = 7 Then numero_r.Enabled = False
        Else
            Label48.Visible = False
            TableLayoutPanel2.Visible = False
            Label65.Visible = False
            numero_c.Visible = False
        End If

        ' Any index outside 8 to 11 keeps the Panel_multi visibility set inside the Select.
        If Sel_funz_combo.SelectedIndex = 8 Or Sel_funz_combo.SelectedIndex = 9 Or Sel_funz_combo.SelectedIndex = 11 Then
            Panel_multi.Visible = True
        ElseIf Sel_funz_combo.SelectedIndex = 10 Then
            Panel_multi.Visible = False
        End If

    End Sub



    ''' <summary>
    ''' Puts 255 in numero_r as the coil-on value for FC05 and marks this button green. numero_r is
    ''' briefly enabled and then disabled again, so it stays locked as the index 5 branch of the
    ''' selection handler left it.
    ''' </summary>
    Private Sub B_coil_on_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_coil_on.Click

        numero_r.Enabled = True
        numero_r.Text = "255"
        numero_r.Enabled = False

        B_coil_on.BackColor = Color.LawnGreen
        B_coil_off.BackColor = Color.LightGray
    End Sub

    ''' <summary>
    ''' Counterpart of B_coil_on_Click: writes 0 and marks the off button green.
    ''' </summary>
    Private Sub B_coil_off_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_coil_off.Click
        numero_r.Enabled = True
        numero_r.Text = "0"
        numero_r.Enabled = False

        B_coil_on.BackColor = Color.LightGray
        B_coil_off.BackColor = Color.LawnGreen
    End Sub

    ''' <summary>
    ''' Acts only for FC15. Enables the first N checkboxes, where N is Val of numero_c, and labels
    ''' each enabled box with its coil address, start_r plus the box offset. Example: numero_c "3"
    ''' and start_r "10" enable boxes 1 to 3, labelled 10, 11 and 12, while boxes 4 to 16 are
    ''' unchecked and their labels cleared. Text with no leading number gives 0 and disables all
    ''' boxes; values above 16 enable all 16.
    ''' </summary>
    Private Sub numero_c_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numero_c.TextChanged

        If Sel_funz_combo.SelectedIndex = 7 Then
            CheckBox1.Enabled = False
            CheckBox2.Enabled = False
            CheckBox3.Enabled = False
            CheckBox4.Enabled = False
            CheckBox5.Enabled = False
            CheckBox6.Enabled = False
            CheckBox7.Enabled = False
            CheckBox8.Enabled = False
            CheckBox9.Enabled = False
            CheckBox10.Enabled = False
            CheckBox11.Enabled = False
            CheckBox12.Enabled = False
            CheckBox13.Enabled = False
            CheckBox14.Enabled = False
            CheckBox15.Enabled = False
            CheckBox16.Enabled = False
            If Val(numero_c.Text.ToString) >= 1 Then CheckBox1.Enabled = True
            If Val(numero_c.Text.ToString) >= 2 Then CheckBox2.Enabled = True
            If Val(numero_c.Text.ToString) >= 3 Then CheckBox3.Enabled = True
            If Val(numero_c.Text.ToString) >= 4 Then CheckBox4.Enabled = True
            If Val(numero_c.Text.ToString) >= 5 Then CheckBox5.Enabled = True
            If Val(numero_c.Text.ToString) >= 6 Then CheckBox6.Enabled = True
            If Val(numero_c.Text.ToString) >= 7 Then CheckBox7.Enabled = True
            If Val(numero_c.Text.ToString) >= 8 Then CheckBox8.Enabled = True
            If Val(numero_c.Text.ToString) >= 9 Then CheckBox9.Enabled = True
            If Val(numero_c.Text.ToString) >= 10 Then CheckBox10.Enabled = True
            If Val(numero_c.Text.ToString) >= 11 Then CheckBox11.Enabled = True
            If Val(numero_c.Text.ToString) >= 12 Then CheckBox12.Enabled = True
            If Val(numero_c.Text.ToString) >= 13 Then CheckBox13.Enabled = True
            If Val(numero_c.Text.ToString) >= 14 Then CheckBox14.Enabled = True
            If Val(numero_c.Text.ToString) >= 15 Then CheckBox15.Enabled = True
            If Val(numero_c.Text.ToString) >= 16 Then CheckBox16.Enabled = True

            ' Disabled boxes are also unchecked, so lowering the count drops bits already ticked
            ' beyond the new count, and raising it again does not restore them.
            If CheckBox1.Enabled = True Then
                Label49.Text = (Val(start_r.Text.ToString)).ToString
            Else
                CheckBox1.Checked = False
                Label49.Text = ""
            End If
            If CheckBox2.Enabled = True Then
                Label50.Text = (Val(start_r.Text.ToString) + 1).ToString
            Else
                CheckBox2.Checked = False
                Label50.Text = ""
            End If
            If CheckBox3.Enabled = True Then
                Label51.Text = (Val(start_r.Text.ToString) + 2).ToString
            Else
                CheckBox3.Checked = False
                Label51.Text = ""
            End If
            If CheckBox4.Enabled = True Then
                Label52.Text = (Val(start_r.Text.ToString) + 3).ToString
            Else
                CheckBox4.Checked = False
                Label52.Text = ""
            End If
            If CheckBox5.Enabled = True Then
                Label53.Text = (Val(start_r.Text.ToString) + 4).ToString
            Else
                CheckBox5.Checked = False
                Label53.Text = ""
            End If
            If CheckBox6.Enabled = True Then
                Label54.Text = (Val(start_r.Text.ToString) + 5).ToString
            Else
                CheckBox6.Checked = False
                Label54.Text = ""
            End If
            If CheckBox7.Enabled = True Then
                Label55.Text = (Val(start_r.Text.ToString) + 6).ToString
            Else
                CheckBox7.Checked = False
                Label55.Text = ""
            End If
            If CheckBox8.Enabled = True Then
                Label56.Text = (Val(start_r.Text.ToString) + 7).ToString
            Else
                CheckBox8.Checked = False
                Label56.Text = ""
            End If
            If CheckBox9.Enabled = True Then
                Label57.Text = (Val(start_r.Text.ToString) + 8).ToString
            Else
                CheckBox9.Checked = False
                Label57.Text = ""
            End If
            If CheckBox10.Enabled = True Then
                Label58.Text = (Val(start_r.Text.ToString) + 9).ToString
            Else
                CheckBox10.Checked = False
                Label58.Text = ""
            End If
            If CheckBox11.Enabled = True Then
                Label59.Text = (Val(start_r.Text.ToString) + 10).ToString
            Else
                CheckBox11.Checked = False
                Label59.Text = ""
            End If
            If CheckBox12.Enabled = True Then
                Label60.Text = (Val(start_r.Text.ToString) + 11).ToString
            Else
                CheckBox12.Checked = False
                Label60.Text = ""
            End If
            If CheckBox13.Enabled = True Then
                Label61.Text = (Val(start_r.Text.ToString) + 12).ToString
            Else
                CheckBox13.Checked = False
                Label61.Text = ""
            End If
            If CheckBox14.Enabled = True Then
                Label62.Text = (Val(start_r.Text.ToString) + 13).ToString
            Else
                CheckBox14.Checked = False
                Label62.Text = ""
            End If
            If CheckBox15.Enabled = True Then
                Label63.Text = (Val(start_r.Text.ToString) + 14).ToString
            Else
                CheckBox15.Checked = False
                Label63.Text = ""
            End If
            If CheckBox16.Enabled = True Then
                Label64.Text = (Val(start_r.Text.ToString) + 15).ToString
            Else
                CheckBox16.Checked = False
                Label64.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes the Taratura calibrator port if it is open. A failure to close is only reported and
    ''' does not stop the ramp form from being shown. Showing through Visible uses the form's
    ''' default instance, so repeated clicks reuse the same window.
    ''' </summary>
    Private Sub set_rampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles set_rampa.Click

        Dim a As Exception
        Try
            If Taratura.Seriale_calibratore.IsOpen() = True Then
                Taratura.Seriale_calibratore.Close()
            End If
        Catch ex As Exception
            a = ex
            MsgBox(a.Message, MsgBoxStyle.Critical)
        End Try

        If Form_rampa_calys1200.Visible = False Then
            Form_rampa_calys1200.Visible = True
        End If

    End Sub


    ''' <summary>
    ''' Issues one FC04 read from st_test for end_test - st_test registers, then waits. Example:
    ''' st_test 100 and end_test 110 give start 100 and count 10, so register 110 itself is not
    ''' read. Start and end must fit in a Short and the address in a byte, or the conversions raise
    ''' an overflow error.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim st_t As Short = CShort(Val(st_test.Text))
        Dim end_t As Short = CShort(Val(end_test.Text))
        comando.indirizzo_ter = CByte(Val(addr.Text))
        comando.funzion_ter = 4
        ' Selecting index 4 runs the selection handler, which disables send_term for FC04. It is
        ' re-enabled next because PerformClick raises Click only on an enabled, visible button.
        ' With no language flag set, index 4 is FC05 instead.
        Sel_funz_combo.SelectedIndex = 4
        send_term.Enabled = True
        ' The whole start value goes into the low start field with the high field 0, and the count
        ' likewise goes into the low count field. The same values are then mirrored into start_r
        ' and numero_r.
        comando.start_low_ter = st_t
        comando.start_hi_ter = 0
        comando.n_reg_hi_ter = 0
        comando.n_reg_low_ter = CShort(end_t - st_t)
        start_r.Text = st_t.ToString
        numero_r.Text = comando.n_reg_low_ter.ToString

        send_term.PerformClick()

        ' Waits for delay_test times 1000 after the send; CLng rounds the product, so 0.25 gives
        ' 250.
        Call delay(CLng(Val(delay_test.Text) * 1000))

    End Sub


    ''' <summary>
    ''' Conv_int_byte returns its results through the shared fields valore_low_bite and
    ''' valore_medio_bite, so they must be read only after the call. The input passes through Val
    ''' and CInt, so "12.7" becomes 13.
    ''' </summary>
    Private Sub b_conv_int_bite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_conv_int_bite.Click
        Call Conv_int_byte(CInt(Val(val_int_reg.Text)))
        parte_low_reg_int.Text = ""
        parte_low_reg_int.Text = valore_low_bite.ToString
        parte_h_reg_int.Text = ""
        parte_h_reg_int.Text = valore_medio_bite.ToString
    End Sub

    ''' <summary>
    ''' Calcola_float_byte leaves the four bytes in shared fields, which are copied here to the
    ''' exponent/sign box and the three mantissa boxes.
    ''' </summary>
    Private Sub b_conv_float_bite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_conv_float_bite.Click
        Call Calcola_float_byte(Val(Valore_float_reg.Text))
        exp_float.Text = valore_esponente_segno_bite.ToString
        Mant_h_float.Text = valore_mantissa_high_bite.ToString
        Mant_m_float.Text = valore_mantissa_medio_bite.ToString
        Mant_l_float.Text = valore_mantissa_low_bite.ToString
    End Sub

    ''' <summary>
    ''' Reverse of b_conv_float_bite_Click on the same four boxes, so a value can be split, edited
    ''' byte by byte and rebuilt. Each box must hold 0 to 255, or CByte raises an overflow error.
    ''' </summary>
    Private Sub b_conv_bite_float_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_conv_bite_float.Click
        Call Calcola_byte_float(CByte(Val(exp_float.Text)), CByte(Val(Mant_h_float.Text)), CByte(Val(Mant_m_float.Text)), CByte(Val(Mant_l_float.Text)))
        Valore_float_reg.Text = valore_float1.ToString

    End Sub

    ''' <summary>
    ''' For Write EEPROM (index 11), copies the float bytes into bite0 to bite3, low mantissa first
    ''' and exponent/sign last. For any other function an Italian prompt is shown, whatever language
    ''' flag is set.
    ''' </summary>
    Private Sub btn_copia_byte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_copia_byte.Click
        If Sel_funz_combo.SelectedIndex = 11 Then
            bite0.Text = Mant_l_float.Text
            bite1.Text = Mant_m_float.Text
            bite2.Text = Mant_h_float.Text
            bite3.Text = exp_float.Text
        Else
            MsgBox("Selezionare funzione Write EEprom")
        End If
    End Sub

End Class
