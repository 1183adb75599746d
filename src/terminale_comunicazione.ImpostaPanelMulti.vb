' Lays out the multi-register panel of the terminale_comunicazione form. btn_set_Click checks the
' register count typed in numero_r and calls resetta_panel_multi. It then passes the start address
' from start_r and the count to imposta_panel_multi. That method walks up to 32 fixed rows in
' order. Each row has an address label, a bite control and a cmb_type combo; the label gets a
' running address, which then advances by one or two depending on the type chosen in the combo.
' The running width total is left in the shared form field n_tot_reg, and send_term and start_comm
' are enabled at the end.
Imports System.ComponentModel.Design
Imports System.ComponentModel.Design.Serialization
Imports System.Security.Permissions

Imports Microsoft.VisualBasic.ApplicationServices
Imports System.IO.Ports
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Partial Public Class terminale_comunicazione
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the row layout for num_reg consecutive entries beginning at address start. Each row
    ''' shown displays the address of its first register, and the address then advances by the width
    ''' chosen in that row's type combo. Rows are handled by a fixed chain of If blocks, one per
    ''' slot 0 to 31, rather than by a loop. A num_reg of 0 touches no row but still resets
    ''' n_tot_reg to 0 and enables the two controls at the end.
    ''' </summary>
    Public Sub imposta_panel_multi(ByVal [start] As Single, ByVal num_reg As Byte)
        ' Running address of the next row. It is kept as Single like start, so a fractional start
        ' such as 10.5 gives labels 10.5, 11.5 and so on, and whole numbers above 16777216 cannot
        ' all be held exactly in a Single.
        Dim c As Single = 0
        ' Label7 belongs to no slot and is bolded on every call, whatever num_reg is.
        Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
        ' n_tot_reg is a form field shared with the rest of the class. It is cleared here and ends
        ' as the sum of the widths of the rows shown on this call, just as c restarts from start
        ' on every call.
        n_tot_reg = 0
        ' Each block is entered only when the count reaches its slot, so together the blocks cover
        ' a prefix of the 32 rows: num_reg = 3 runs the slot 0, 1 and 2 blocks and skips every
        ' later one.
        If num_reg >= 1 Then
            ' Only the first row takes its address directly from start; every later row reads
            ' whatever c the previous block left.
            c = [start]
            Label10.Text = c.ToString
            Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            ' Width rule used by every row: indices 0 to 3 and 16 take one register, and 4 to 15
            ' take two. Any other index, such as -1 when nothing is selected, matches no Case, so
            ' c and n_tot_reg stay unchanged and the next row shows the same address.
            Select Case cmb_type_0.SelectedIndex
                Case 0, 1, 2, 3, 16
                    c = c + 1
                    n_tot_reg = n_tot_reg + 1

                Case 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15
                    c = c + 2
                    n_tot_reg = n_tot_reg + 2

            End Select
            ' Visibility is only ever set to True in this method, so rows beyond num_reg keep
            ' whatever state they had before the call.
            Label10.Visible = True
            bite0.Visible = True
            cmb_type_0.Visible = True
        End If
        ' Worked example with start 100. Slot 0 with type index 2 writes 100 into Label10 and
        ' moves c to 101 (total 1). Slot 1 with type index 5 writes 101 into Label11 and moves c
        ' to 103 (total 3). Slot 2 with type index 16 writes 103 into Label13 and moves c to 104
        ' (total 4).
        If num_reg >= 2 Then
            ' c already includes the width of slot 0 here, so this label shows start plus 0, 1 or
            ' 2.
            Label11.Text = c.ToString
            Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)

            Select Case cmb_type_1.SelectedIndex
                Case 0, 1, 2, 3, 16
                    c = c + 1
                    n_tot_reg = n_tot_reg + 1
                Case 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15
                    c = c + 2
                    n_tot_reg = n_tot_reg + 2
            End Select

            Label11.Visible = True
            bite1.Visible = True
            cmb_type_1.Visible = True

        End If
        If num_reg >= 3 Then
            ' Label numbers do not follow slot order: slot 2 uses Label13 and slot 3 uses Label12,
            ' and similar swaps and jumps occur further down. When changing a row, match its label
            ' through the cmb_type and bite index of the same block, not through the label's
            ' number.
            Label13.Text = c.ToString
            Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            ' Same width rule as slot 0. The order of the two increments inside each Case varies
            ' between blocks but has no effect, since they change different variables.
            Select Case cmb_type_2.SelectedIndex
                Case 0, 1, 2, 3, 16
                    n_tot_reg = n_tot_reg + 1
                    c = c + 1
                Case 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15
                    c = c + 2
                    n_tot_reg = n_tot_reg + 2

            End Select
            Label13.Visible = True
            bite2.Visible = True
            cmb_type_2.Visible = True

        End If
        If num_reg >= 4 Then
            Label12.Text = c.ToString
            Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            Select Case cmb_type_3.SelectedIndex
                Case 0, 1, 2, 3, 16
                    n_tot_reg = n_tot_reg + 1
                    c = c + 1
                Case 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15
                    c = c + 2
                    n_tot_reg = n_tot_reg + 2
            End Select
            Label12.Visible = True
            bite3.Visible = True
            cmb_type_3.Visible = True

        End If
        If num_reg >= 5 Then
            Label15.Text = c.ToString
            Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            Select Case cmb_type_4.SelectedIndex
                Case 0, 1, 2, 3, 16
                    n_tot_reg = n_tot_reg + 1
                    c = c + 1
                Case 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15
                    c = c + 2
                    n_tot_reg = n_tot_reg + 2
            End Select
            Label15.Visible = True
            bite4.Visible = True
            cmb_type_4.Visible = True

        End If
        If num_reg >= 6 Then
            Label14.Text = c.ToString
            Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            Select Case cmb_type_5.SelectedIndex
                Case 0, 1, 2, 3, 16
                    n_tot_reg = n_tot_reg + 1
                    c = c + 1
                Case 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15
                    c = c + 2
                    n_tot_reg = n_tot_reg + 2

            End Select
            Label14.Visible = True
            bite5.Visible = True
            cmb_type_5.Visible = True
        End If
        If num_reg >= 7 Then
            Label17.Text = c.ToString
            Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            Select Case cmb_type_6.SelectedIndex
                Case 0, 1, 2, 3, 16
                    n_tot_reg = n_tot_reg + 1
                    c = c + 1
                Case 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15
                    n_tot_reg = n_tot_reg + 2
                    c = c + 2
            End Select
            Label17.Visible = True
            bite6.Visible = True
            cmb_type_6.Visible = True
        End If
        If num_reg >= 8 Then
            Label16.Text = c.ToString
            Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            Select Case cmb_type_7.SelectedIndex
                Case 0, 1, 2, 3, 16
                    n_tot_reg = n_tot_reg + 1
                    c = c + 1
                Case 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15
                    c = c + 2
                    n_tot_reg = n_tot_reg + 2
            End Select
            Label16.Visible = True
            bite7.Visible = True
            cmb_type_7.Visible = True
        End If

        ' From slot 8 the labels run downward, Label25 to Label18 for slots 8 to 15.
        If num_reg >= 9 Then
            Label25.Text = c.ToString
            Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            Select Case cmb_type_8.SelectedIndex
                Case 0, 1, 2, 3, 16
                    n_tot_reg = n_tot_reg + 1
                    c = c + 1
                Case 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15
                    n_tot_reg = n_tot_reg + 2
                    c = c + 2
            End Select
            Label25.Visible = True
            bite8.Visible = True
            cmb_type_8.Visible = True
        End If
        If num_reg >= 10 Then
            Label24.Text = c.ToString
            Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            Select Case cmb_type_9.SelectedIndex
                Case 0, 1, 2, 3, 16
                    n_tot_reg = n_tot_reg + 1
                    c = c + 1
                Case 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15
                    c = c + 2
                    n_tot_reg = n_tot_reg + 2
            End Select
            Label24.Visible = True
            bite9.Visible = True
            cmb_type_9.Visible = True
        End If
        If num_reg >= 11 Then
            Label23.Text = c.ToString
            Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            Select Case cmb_type_10.SelectedIndex
                Case 0, 1, 2, 3, 16
                    n_tot_reg = n_tot_reg + 1
                    c = c + 1
                Case 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15
                    n_tot_reg = n_tot_reg + 2
                    c = c + 2
            End Select
            Label23.Visible = True
            bite10.Visible = True
            cmb_type_10.Visible = True
        End If
        If num_reg >= 12 Then
            Label22.Text = c.ToString
            Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            Select Case cmb_type_11.SelectedIndex
                Case 0, 1, 2, 3, 16
                    n_tot_reg = n_tot_reg + 1
                    c = c + 1
                Case 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15
                    c = c + 2
                    n_tot_reg = n_tot_reg + 2
            End Select
            Label22.Visible = True
            bite11.Visible = True
            cmb_type_11.Visible = True
        End If
        If num_reg >= 13 Then
            Label21.Text = c.ToString
            Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            Select Case cmb_type_12.SelectedIndex
                Case 0, 1, 2, 3, 16
                    n_tot_reg = n_tot_reg + 1
                    c = c + 1
                Case 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15
                    n_tot_reg = n_tot_reg + 2
                    c = c + 2
            End Select
            Label21.Visible = True
            bite12.Visible = True
            cmb_type_12.Visible = True
        End If
        If num_reg >= 14 Then
            Label20.Text = c.ToString
            Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            Select Case cmb_type_13.SelectedIndex
                Case 0, 1, 2, 3, 16
                    n_tot_reg = n_tot_reg + 1
                    c = c + 1
                Case 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15
                    c = c + 2
                    n_tot_reg = n_tot_reg + 2
            End Select
            Label20.Visible = True
            bite13.Visible = True
            cmb_type_13.Visible = True
        End If
        If num_reg >= 15 Then
            Label19.Text = c.ToString
            Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            Select Case cmb_type_14.SelectedIndex
                Case 0, 1, 2, 3, 16
                    n_tot_reg = n_tot_reg + 1
                    c = c + 1
                Case 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15
                    c = c + 2
                    n_tot_reg = n_tot_reg + 2
            End Select
            Label19.Visible = True
            bite14.Visible = True
            cmb_type_14.Visible = True
        End If
        If num_reg >= 16 Then
            Label18.Text = c.ToString
            Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            Select Case cmb_type_15.SelectedIndex
                Case 0, 1, 2, 3, 16
                    n_tot_reg = n_tot_reg + 1
                    c = c + 1
                Case 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15
                    c = c + 2
                    n_tot_reg = n_tot_reg + 2
            End Select
            Label18.Visible = True
            bite15.Visible = True
            cmb_type_15.Visible = True
        End If
        ' Slots 16 to 31 use Label41 counting down to Label26.
        If num_reg >= 17 Then
            Label41.Text = c.ToString
            Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            Select Case cmb_type_16.SelectedIndex
                Case 0, 1, 2, 3, 16
                    n_tot_reg = n_tot_reg + 1
                    c = c + 1
                Case 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15
                    c = c + 2
                    n_tot_reg = n_tot_reg + 2
            End Select
            Label41.Visible = True
            bite16.Visible = True
            cmb_type_16.Visible = True
        End If

        If num_reg >= 18 Then
            Label40.Text = c.ToString
            Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            Select Case cmb_type_17.SelectedIndex
                Case 0, 1, 2, 3, 16
                    n_tot_reg = n_tot_reg + 1
                    c = c + 1
                Case 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15
                    c = c + 2
                    n_tot_reg = n_tot_reg + 2
            End Select
            Label40.Visible = True
            bite17.Visible = True
            cmb_type_17.Visible = True
        End If
        If num_reg >= 19 Then
            Label39.Text = c.ToString
            Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            Select Case cmb_type_18.SelectedIndex
                Case 0, 1, 2, 3, 16
                    n_tot_reg = n_tot_reg + 1
                    c = c + 1
                Case 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15
                    c = c + 2
                    n_tot_reg = n_tot_reg + 2
            End Select
            Label39.Visible = True
            bite18.Visible = True
            cmb_type_18.Visible = True
        End If
        If num_reg >= 20 Then
            Label38.Text = c.ToString
            Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            Select Case cmb_type_19.SelectedIndex
                Case 0, 1, 2, 3, 16
                    n_tot_reg = n_tot_reg + 1
                    c = c + 1
                Case 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15
                    c = c + 2
                    n_tot_reg = n_tot_reg + 2
            End Select
            Label38.Visible = True
            bite19.Visible = True
            cmb_type_19.Visible = True
        End If
        If num_reg >= 21 Then
            Label37.Text = c.ToString
            Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            Select Case cmb_type_20.SelectedIndex
                Case 0, 1, 2, 3, 16
                    n_tot_reg = n_tot_reg + 1
                    c = c + 1
                Case 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15
                    c = c + 2
                    n_tot_reg = n_tot_reg + 2
            End Select
            Label37.Visible = True
            bite20.Visible = True
            cmb_type_20.Visible = True
        End If
        If num_reg >= 22 Then
            Label36.Text = c.ToString
            Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            Select Case cmb_type_21.SelectedIndex
                Case 0, 1, 2, 3, 16
                    n_tot_reg = n_tot_reg + 1
                    c = c + 1
                Case 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15
                    c = c + 2
                    n_tot_reg = n_tot_reg + 2
            End Select
            Label36.Visible = True
            bite21.Visible = True
            cmb_type_21.Visible = True
        End If
        If num_reg >= 23 Then
            Label35.Text = c.ToString
            Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            Select Case cmb_type_22.SelectedIndex
                Case 0, 1, 2, 3, 16
                    n_tot_reg = n_tot_reg + 1
                    c = c + 1
                Case 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15
                    c = c + 2
                    n_tot_reg = n_tot_reg + 2
            End Select
            Label35.Visible = True
            bite22.Visible = True
            cmb_type_22.Visible = True
        End If
        If num_reg >= 24 Then
            Label34.Text = c.ToString
            Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            Select Case cmb_type_23.SelectedIndex
                Case 0, 1, 2, 3, 16
                    n_tot_reg = n_tot_reg + 1
                    c = c + 1
                Case 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15
                    c = c + 2
                    n_tot_reg = n_tot_reg + 2
            End Select
            Label34.Visible = True
            bite23.Visible = True
            cmb_type_23.Visible = True
        End If
        If num_reg >= 25 Then
            Label33.Text = c.ToString
            Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            Select Case cmb_type_24.SelectedIndex
                Case 0, 1, 2, 3, 16
                    n_tot_reg = n_tot_reg + 1
                    c = c + 1
                Case 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15
                    c = c + 2
                    n_tot_reg = n_tot_reg + 2
            End Select
            Label33.Visible = True
            bite24.Visible = True
            cmb_type_24.Visible = True
        End If
        If num_reg >= 26 Then
            Label32.Text = c.ToString
            Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            Select Case cmb_type_25.SelectedIndex
                Case 0, 1, 2, 3, 16
                    n_tot_reg = n_tot_reg + 1
                    c = c + 1
                Case 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15
                    c = c + 2
                    n_tot_reg = n_tot_reg + 2
            End Select
            Label32.Visible = True
            bite25.Visible = True
            cmb_type_25.Visible = True
        End If
        If num_reg >= 27 Then
            Label31.Text = c.ToString
            Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            Select Case cmb_type_26.SelectedIndex
                Case 0, 1, 2, 3, 16
                    n_tot_reg = n_tot_reg + 1
                    c = c + 1
                Case 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15
                    c = c + 2
                    n_tot_reg = n_tot_reg + 2
            End Select
            Label31.Visible = True
            bite26.Visible = True
            cmb_type_26.Visible = True
        End If
        If num_reg >= 28 Then
            Label30.Text = c.ToString
            Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            Select Case cmb_type_27.SelectedIndex
                Case 0, 1, 2, 3, 16
                    n_tot_reg = n_tot_reg + 1
                    c = c + 1
                Case 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15
                    c = c + 2
                    n_tot_reg = n_tot_reg + 2
            End Select
            Label30.Visible = True
            bite27.Visible = True
            cmb_type_27.Visible = True
        End If
        If num_reg >= 29 Then
            Label29.Text = c.ToString
            Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            Select Case cmb_type_28.SelectedIndex
                Case 0, 1, 2, 3, 16
                    n_tot_reg = n_tot_reg + 1
                    c = c + 1
                Case 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15
                    c = c + 2
                    n_tot_reg = n_tot_reg + 2
            End Select
            Label29.Visible = True
            bite28.Visible = True
            cmb_type_28.Visible = True
        End If
        If num_reg >= 30 Then
            Label28.Text = c.ToString
            Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            Select Case cmb_type_29.SelectedIndex
                Case 0, 1, 2, 3, 16
                    n_tot_reg = n_tot_reg + 1
                    c = c + 1
                Case 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15
                    c = c + 2
                    n_tot_reg = n_tot_reg + 2
            End Select
            Label28.Visible = True
            bite29.Visible = True
            cmb_type_29.Visible = True
        End If
        If num_reg >= 31 Then
            Label27.Text = c.ToString
            Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            Select Case cmb_type_30.SelectedIndex
                Case 0, 1, 2, 3, 16
                    n_tot_reg = n_tot_reg + 1
                    c = c + 1
                Case 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15
                    c = c + 2
                    n_tot_reg = n_tot_reg + 2
            End Select
            Label27.Visible = True
            bite30.Visible = True
            cmb_type_30.Visible = True
        End If
        ' Last slot. No block tests a higher count, so a num_reg of 33 or more would lay out
        ' exactly as 32; btn_set_Click rejects such counts before calling.
        If num_reg >= 32 Then
            Label26.Text = c.ToString
            Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            Select Case cmb_type_31.SelectedIndex
                Case 0, 1, 2, 3, 16
                    n_tot_reg = n_tot_reg + 1
                    c = c + 1
                Case 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15
                    c = c + 2
                    n_tot_reg = n_tot_reg + 2
            End Select
            Label26.Visible = True
            bite31.Visible = True
            cmb_type_31.Visible = True
        End If
        ' Enabled after the rows are laid out, including when num_reg is 0 and no row was touched.
        send_term.Enabled = True
        start_comm.Enabled = True
    End Sub

    ''' <summary>
    ''' Validates the register count typed in numero_r, then rebuilds the panel from start_r and
    ''' that count; on a rejected count the panel is left as it was.
    ''' </summary>
    Private Sub btn_set_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_set.Click
        ' Val reads the leading numeric part of the text and yields 0 for text that does not start
        ' with a number, so empty or non-numeric input lands here. Math.Round rounds halves to
        ' even, so 0.5 is rejected while 0.6 rounds to 1 and passes.
        If Math.Round(Val(numero_r.Text)) <= 0 Then
            ' The message language follows the lingua_i, lingua_e and lingua_f flags, checked in
            ' that order. If none is True no message appears, yet the Exit Sub below still stops
            ' the layout.
            If lingua_i = True Then
                MsgBox("Errore: numero registri da leggere deve essere maggiore di zero", MsgBoxStyle.Exclamation)
            ElseIf lingua_e = True Then
                MsgBox("Error: number of registers to read must be higher than zero", MsgBoxStyle.Exclamation)
            ElseIf lingua_f = True Then
                MsgBox("Erreur: le nombre de registres à lire doit être supérieur à zéro", MsgBoxStyle.Exclamation)
            End If
            Exit Sub
        ElseIf Val(numero_r.Text) > 32 Then
            If lingua_i = True Then
                MsgBox("Errore: valore massimo numero registri da leggere: 32", MsgBoxStyle.Exclamation)
            ElseIf lingua_e = True Then
                MsgBox("Error: maximum number of registers to read: 32", MsgBoxStyle.Exclamation)
            ElseIf lingua_f = True Then
                MsgBox("Erreur: nombre maximal de registres à lire: 32", MsgBoxStyle.Exclamation)
            End If
            Exit Sub
        End If
        ' Called before imposta_panel_multi, which only makes controls visible and never hides
        ' any.
        resetta_panel_multi()
        ' Both Val results are Double and are narrowed at the call: start_r to Single and numero_r
        ' to Byte, where 31.6 becomes 32 and 0.6 becomes 1 under round-half-to-even. A non-numeric
        ' start_r gives 0 as the first address.
        imposta_panel_multi(Val(start_r.Text), Val(numero_r.Text))


    End Sub

End Class
