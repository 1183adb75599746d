Partial Public Class Taratura
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the lists the form's code reads by index and sets the instrument ports no code
    ''' configures: multimeter COM 3 and supply COM 4 as Device.bt_tar_3014_Click sets them, switch
    ''' unit COM 9.
    ''' </summary>
    Private Sub Taratura_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Input types in the order of the tipo codes 0 to 16 of the calibrator routines (Calys names).
        sel_cal.Items.AddRange(New Object() {"0 mV", "1 V", "2 mA", "3 Ohm", "4 Ohm", "5 Pt100", "6 Pt1000", "7 Ni100", "8 TC J", "9 TC K", "10 TC T", "11 TC R", "12 TC S", "13 TC B", "14 TC N", "15 TC E", "16 mV"})
        For i As Integer = 1 To 256
            cmb_com_mcal.Items.Add("COM" & i)
            cmb_com_calys.Items.Add("COM" & i)
            cmb_com_additel.Items.Add("COM" & i)
            cmb_com_MSC.Items.Add("COM" & i)
        Next
        ' Index 0 opens all the switch channels, 1 closes them.
        select_chan.Items.AddRange(New Object() {"Apri", "Chiudi"})
        tipo_out.Items.AddRange(New Object() {"VOLT", "CURR", "RES"})
        tipo_out.SelectedIndex = 0
        ' Index 2 is mV/V, which shows txt_sens_MSC.
        txt_inp_MSC.Items.AddRange(New Object() {"mV", "V", "mV/V"})
        selezione_cliente.Items.AddRange(New Object() {"LANROZA", "GALVANO", "SOLTEZO", "TALRIVAN"})

        Seriale_multimetro.PortName = "COM3"
        Seriale_multimetro.BaudRate = 9600
        Seriale_multimetro.DataBits = 8
        Seriale_multimetro.Encoding = System.Text.Encoding.ASCII
        Seriale_multimetro.Parity = IO.Ports.Parity.None
        Seriale_multimetro.StopBits = IO.Ports.StopBits.One
        Seriale_multimetro.Handshake = IO.Ports.Handshake.None

        Serialealimentatore.PortName = "COM4"
        Serialealimentatore.BaudRate = 2400
        Serialealimentatore.DataBits = 8
        Serialealimentatore.Encoding = System.Text.Encoding.ASCII
        Serialealimentatore.Parity = IO.Ports.Parity.None
        Serialealimentatore.StopBits = IO.Ports.StopBits.One
        Serialealimentatore.Handshake = IO.Ports.Handshake.None
        Serialealimentatore.DtrEnable = True

        Seriale_switch.PortName = "COM9"
        Seriale_switch.BaudRate = 9600
        Seriale_switch.Encoding = System.Text.Encoding.ASCII
    End Sub

    ''' <summary>
    ''' Microcal 200 frame check, left in crc_cal: the sum of the four data bytes (0 to 1020).
    ''' </summary>
    Private Sub calcola_crc_cal(ByVal d1 As Byte, ByVal d2 As Byte, ByVal d3 As Byte, ByVal d4 As Byte)
        crc_cal = CUShort(d1) + d2 + d3 + d4
    End Sub

    ''' <summary>
    ''' Sends one Microcal 200 frame (id, command, four data bytes, check high and low byte) on
    ''' Seriale_calibratore, set for the Microcal as Button4 sets it and closed after the exchange,
    ''' failed or not, and leaves the four data bytes of the reply, which has the same layout, in
    ''' controllo1 to controllo4.
    ''' </summary>
    Private Sub PutCal200(ByVal id As Byte, ByVal comando As Byte, ByVal d1 As Byte, ByVal d2 As Byte, ByVal d3 As Byte, ByVal d4 As Byte, ByVal check As Short)
        Dim risposta(7) As Byte
        Try
            porta_microcal()
            Seriale_calibratore.Open()
            Seriale_calibratore.ReadTimeout = 3000
            Seriale_calibratore.WriteTimeout = 3000
            Seriale_calibratore.DiscardInBuffer()
            Seriale_calibratore.Write(New Byte() {id, comando, d1, d2, d3, d4, CByte(check \ 256), CByte(check Mod 256)}, 0, 8)
            For i As Integer = 0 To 7
                risposta(i) = CByte(Seriale_calibratore.ReadByte())
            Next
            controllo1 = risposta(2)
            controllo2 = risposta(3)
            controllo3 = risposta(4)
            controllo4 = risposta(5)
        Catch ex As Exception
            MsgBox("Errore di comunicazione calibratore", MsgBoxStyle.Critical)
        End Try
        Seriale_calibratore.Close()
    End Sub

    ''' <summary>
    ''' Runs one of Form_rampa_calys1200's Calys routines on this form's Seriale_calibratore, as
    ''' Button4 configured it, so the Calys strings are written once, in the ramp form: Conf_calys
    ''' with stato when stato is given, else Set_valore_calys with tipo and valore.
    ''' </summary>
    Private Sub su_porta_calibratore(ByVal stato As String, ByVal tipo As Byte, ByVal valore As Double)
        Dim porta_rampa As IO.Ports.SerialPort = Form_rampa_calys1200.Seriale_calibratore1
        Form_rampa_calys1200.Seriale_calibratore1 = Seriale_calibratore
        Try
            If stato <> "" Then
                Form_rampa_calys1200.Conf_calys(stato)
            Else
                Form_rampa_calys1200.Set_valore_calys(tipo, valore)
            End If
        Finally
            Form_rampa_calys1200.Seriale_calibratore1 = porta_rampa
        End Try
    End Sub

    ''' <summary>
    ''' Sends stato ("REM", "LOC") to the Calys 1200.
    ''' </summary>
    Private Sub Conf_calys(ByVal stato As String)
        su_porta_calibratore(stato, 0, 0)
    End Sub

    ''' <summary>
    ''' Sets the Calys 1200 output to valore with input type tipo.
    ''' </summary>
    Private Sub Set_calys(ByVal valore As Double, ByVal tipo As Byte)
        ' Only on a port Conf_calys opened: on a closed one the ramp routine would switch it to COM8.
        If Seriale_calibratore.IsOpen Then su_porta_calibratore("", tipo, valore)
    End Sub

    ''' <summary>
    ''' Reads the Calys 1200's reference junction temperature into misura_calys. The port is set
    ''' from cmb_com_calys when closed, as read_additel does for its port, and closed after the
    ''' exchange, failed or not.
    ''' </summary>
    Private Sub read_calys()
        misura_calys = ""
        Try
            If Not Seriale_calibratore.IsOpen Then
                Seriale_calibratore.PortName = cmb_com_calys.SelectedItem.ToString
                Seriale_calibratore.BaudRate = 115200
                Seriale_calibratore.DataBits = 8
                Seriale_calibratore.Encoding = System.Text.Encoding.ASCII
                Seriale_calibratore.Parity = IO.Ports.Parity.None
                Seriale_calibratore.StopBits = IO.Ports.StopBits.One
                Seriale_calibratore.Handshake = IO.Ports.Handshake.None
                Seriale_calibratore.DtrEnable = False
                Seriale_calibratore.Open()
            End If
            Seriale_calibratore.ReadTimeout = 3000
            Seriale_calibratore.WriteTimeout = 3000
            Seriale_calibratore.NewLine = Chr(10)
            Seriale_calibratore.DiscardInBuffer()
            Seriale_calibratore.Write("SOUR:TC:RJUN?" & Chr(10))
            misura_calys = Seriale_calibratore.ReadLine().Trim()
        Catch ex As Exception
            MsgBox("Errore di comunicazione calibratore", MsgBoxStyle.Critical)
        End Try
        Seriale_calibratore.Close()
    End Sub

    ''' <summary>
    ''' Puts the multimeter on COM 3 in state stato ("REM") and function funzione ("VOLT").
    ''' </summary>
    Private Sub Conf_mult(ByVal stato As String, ByVal funzione As String)
        Try
            Seriale_multimetro.WriteTimeout = 3000
            If Seriale_multimetro.IsOpen = False Then Seriale_multimetro.Open()
            Seriale_multimetro.DiscardOutBuffer()
            Seriale_multimetro.Write(":SYST:" & stato & vbCrLf)
            delay(100)
            Seriale_multimetro.Write(":CONF:" & funzione & vbCrLf)
            delay(100)
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the multimeter and leaves the reading in misura_multimetro in thousandths (mV for
    ''' VOLT).
    ''' </summary>
    Private Sub GetMult()
        Try
            Seriale_multimetro.ReadTimeout = 3000
            Seriale_multimetro.WriteTimeout = 3000
            If Seriale_multimetro.IsOpen = False Then Seriale_multimetro.Open()
            Seriale_multimetro.DiscardInBuffer()
            Seriale_multimetro.Write(":READ?" & vbCrLf)
            misura_multimetro = Val(Seriale_multimetro.ReadLine()) * 1000
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the MSC input type (index of txt_inp_MSC).
    ''' </summary>
    Private Sub Set_Tipo_MSC(ByVal indice As Integer)
        comando_MSC("SOUR:FUNC " & indice)
    End Sub

    ''' <summary>
    ''' Sets the MSC value for input type indice.
    ''' </summary>
    Private Sub Set_misura_MSC(ByVal indice As Integer, ByVal valore As Double)
        comando_MSC("SOUR:VAL " & indice & "," & valore.ToString(Globalization.CultureInfo.InvariantCulture))
    End Sub

    ''' <summary>
    ''' Sends one CRLF line to the MSC on its open port and shows it in Txt_query_MSC, and the
    ''' MSC's reply line (or the error) in txt_response_MSC.
    ''' </summary>
    Private Sub comando_MSC(ByVal richiesta As String)
        Txt_query_MSC.Text = richiesta
        txt_response_MSC.Text = ""
        Try
            Seriale_MSC.ReadTimeout = 3000
            Seriale_MSC.WriteTimeout = 3000
            Seriale_MSC.NewLine = vbCrLf
            Seriale_MSC.DiscardInBuffer()
            Seriale_MSC.Write(richiesta & vbCrLf)
            txt_response_MSC.Text = Seriale_MSC.ReadLine()
        Catch ex As Exception
            txt_response_MSC.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Test_mul: reads the multimeter with the function chosen in tipo_out into TextBox1.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Conf_mult("REM", tipo_out.Text)
        delay(200)
        GetMult()
        TextBox1.Text = (misura_multimetro / 1000).ToString
    End Sub

    ''' <summary>
    ''' Accendi pezzo: 0.40 current limit, 24 V, output on, as Device.conf_alim1 does.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        comandi_alim("SI 0.40", "SV 24.00", "KOE")
    End Sub

    ''' <summary>
    ''' Spegni pezzo: output off, then the same limits, as Device.conf_alim1 does.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        comandi_alim("KOD", "SI 0.40", "SV 24.00")
    End Sub

    ''' <summary>
    ''' Sends each command, ended by CR, to the bench supply on COM 4.
    ''' </summary>
    Private Sub comandi_alim(ByVal ParamArray comandi() As String)
        Try
            If Serialealimentatore.IsOpen = False Then Serialealimentatore.Open()
            Serialealimentatore.ReadTimeout = 3000
            Serialealimentatore.WriteTimeout = 3000
            For Each command As String In comandi
                Serialealimentatore.DiscardInBuffer()
                Serialealimentatore.DiscardOutBuffer()
                Serialealimentatore.Write(command & vbCr)
                delay(500)
            Next
        Catch err As Exception
            MsgBox("Errore comunicazione alimentatore", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' The calibrator in use, read by Button4 and Button5: Microcal 200, or the Calys 1200 when
    ''' neither flag is set, or the Additel 221A.
    ''' </summary>
    Private Sub scelta_mcal200_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles scelta_mcal200.CheckedChanged
        uso_microcal200 = scelta_mcal200.Checked
    End Sub

    Private Sub scelta_calys1200_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles scelta_calys1200.CheckedChanged
        If scelta_calys1200.Checked Then uso_microcal200 = False
    End Sub

    Private Sub scelta_additel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles scelta_additel.CheckedChanged
        uso_additel = scelta_additel.Checked
    End Sub

    ''' <summary>
    ''' Set Test Rampa: frees the calibrator port and shows the ramp form, as
    ''' terminale_comunicazione.set_rampa_Click does.
    ''' </summary>
    Private Sub set_rampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles set_rampa.Click
        Try
            If Seriale_calibratore.IsOpen() = True Then
                Seriale_calibratore.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

        If Form_rampa_calys1200.Visible = False Then
            Form_rampa_calys1200.Visible = True
        End If
    End Sub

End Class
