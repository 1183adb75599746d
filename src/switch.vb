''' <summary>
''' DIP-switch wizard for the DAT10000 series: shows the switch positions for a bus address and
''' for the communication settings, each as the binary of its value. No Modbus traffic.
''' </summary>
Public Class switch

    Private Sub switch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If lingua_i = True Then
            Me.Text = "Interruttori DIP"
            Label1.Text = "Indirizzo"
            Label2.Text = "Baud rate"
            Label3.Text = "Bit dati"
            Label4.Text = "Parità"
            Label5.Text = "Modalità"
            b_calcola.Text = "Mostra interruttori"
            lbl_riga_add.Text = "Indirizzo"
            lbl_riga_com.Text = "Comunicazione"
        ElseIf lingua_e = True Then
            Me.Text = "DIP Switches"
            Label1.Text = "Address"
            Label2.Text = "Baud rate"
            Label3.Text = "Data bits"
            Label4.Text = "Parity"
            Label5.Text = "Mode"
            b_calcola.Text = "Show switches"
            lbl_riga_add.Text = "Address"
            lbl_riga_com.Text = "Settings"
        ElseIf lingua_f = True Then
            Me.Text = "Interrupteur DIP"
            Label1.Text = "Adresse"
            Label2.Text = "Baud rate"
            Label3.Text = "Bits de données"
            Label4.Text = "Parité"
            Label5.Text = "Mode"
            b_calcola.Text = "Afficher interrupteurs"
            lbl_riga_add.Text = "Adresse"
            lbl_riga_com.Text = "Communication"
        End If
        ' The lists are in the order the comm byte encodes them, as in Prog_comm_par.
        cmb_baud.Items.Add("2400")
        cmb_baud.Items.Add("4800")
        cmb_baud.Items.Add("9600")
        cmb_baud.Items.Add("19200")
        cmb_baud.Items.Add("38400")
        cmb_baud.Items.Add("57600")
        cmb_baud.Items.Add("115200")
        cmb_baud.SelectedIndex = 4
        cmb_nbit.Items.Add("7")
        cmb_nbit.Items.Add("8")
        cmb_nbit.SelectedIndex = 1
        cmb_modo.Items.Add("ASCII")
        cmb_modo.Items.Add("RTU")
        cmb_modo.SelectedIndex = 1
        b_calcola_Click(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' The parity list depends on the mode, as in Prog_comm_par; the same index gives the same
    ''' bits in both.
    ''' </summary>
    Private Sub cmb_modo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_modo.SelectedIndexChanged
        cmb_par.Items.Clear()
        If cmb_modo.SelectedItem = "RTU" Then
            cmb_par.Items.Add("None 1 stop bit")
            cmb_par.Items.Add("Odd 1 stop bit")
            cmb_par.Items.Add("Even 1 stop bit")
            cmb_par.Items.Add("None 2 stop bit")
        Else
            cmb_par.Items.Add("Mark")
            cmb_par.Items.Add("Odd")
            cmb_par.Items.Add("Even")
            cmb_par.Items.Add("Space")
        End If
        cmb_par.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Switch n shows bit n-1: the address on the first row, the comm byte on the second (baud
    ''' index + 1 in bits 0-2, 8 data bits in bit 3, parity in bits 4-5, RTU in bit 6).
    ''' </summary>
    Private Sub b_calcola_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_calcola.Click
        Dim add As Int32
        Dim temp As Int32

        add = Val(txt_add.Text.ToString)
        If add < 1 Or add > 247 Then
            If lingua_i = True Then
                MsgBox("Errore: indirizzo deve essere incluso tra 1 e 247", MsgBoxStyle.Exclamation)
            ElseIf lingua_e = True Then
                MsgBox("Error: address must be from 1 up to 247", MsgBoxStyle.Exclamation)
            ElseIf lingua_f = True Then
                MsgBox("Erreur: l'adresse doit être comprise entre 1 et 247", MsgBoxStyle.Exclamation)
            End If
            Exit Sub
        End If
        temp = cmb_baud.SelectedIndex + 1
        temp = temp + cmb_nbit.SelectedIndex * 8
        temp = temp + cmb_modo.SelectedIndex * &H40
        If cmb_par.SelectedIndex = 1 Then temp += &H20
        If cmb_par.SelectedIndex = 2 Then temp += &H10
        If cmb_par.SelectedIndex = 3 Then temp += &H30

        mostra_interruttori(New Label() {sw_add_1, sw_add_2, sw_add_3, sw_add_4, sw_add_5, sw_add_6, sw_add_7, sw_add_8}, add)
        mostra_interruttori(New Label() {sw_com_1, sw_com_2, sw_com_3, sw_com_4, sw_com_5, sw_com_6, sw_com_7}, temp)
    End Sub

    Private Sub mostra_interruttori(ByVal interruttori() As Label, ByVal valore As Int32)
        Dim k As Int32
        For k = 0 To interruttori.Length - 1
            If (valore >> k And 1) = 1 Then
                interruttori(k).Text = "ON"
                interruttori(k).BackColor = Color.Green
            Else
                interruttori(k).Text = "OFF"
                interruttori(k).BackColor = Color.Gray
            End If
        Next
    End Sub

End Class
