' Drives two serial calibrators and reads or writes float values in the device under test from
' this form's controls. The handlers for Seriale_MSC open the port when needed, call Set_Tipo_MSC
' or Set_misura_MSC, and then close it again. The EEPROM and tare routines fill the shared comando
' fields, build the frame with crea_comando, and send it with seriale, also calling invia_tcp when
' abilita_tcp is set; replies are read from dati_ricevuti. Set_additel and read_additel exchange
' CRLF-terminated "255:W:"/"255:R:" text lines on Seriale_additel, with a delay between each write
' and its read. read_additel leaves its result in misura_additel and valore_tamb.
Partial Public Class Taratura
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Selecting the four-input option clears flag4_in_3188 and unchecks channels 2 and 3, while
    ''' opt8in does the reverse, so the two checkboxes always follow the chosen input count.
    ''' </summary>
    Private Sub opt4in_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt4in.Click
        flag4_in_3188 = True
        If Check_canale_2.Checked = True Then
            Check_canale_2.Checked = False
        End If
        If Check_canale_3.Checked = True Then
            Check_canale_3.Checked = False
        End If
    End Sub

    Private Sub opt8in_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt8in.Click
        flag4_in_3188 = False
        If Check_canale_2.Checked = False Then
            Check_canale_2.Checked = True
        End If
        If Check_canale_3.Checked = False Then
            Check_canale_3.Checked = True
        End If
    End Sub

    Private Sub b_prog_comm_par_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_prog_comm_par.Click
        ' The dialog is moved on every click, but Show(Me) runs only while it is hidden, so
        ' repeated clicks never show a second copy; passing Me makes this form its owner.
        Prog_comm_par.Location = New System.Drawing.Point(400, 180)
        If Prog_comm_par.Visible = False Then
            Prog_comm_par.Show(Me)
        End If

    End Sub

    Private Sub Taratura_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    ''' <summary>
    ''' If the port cannot be opened, only the message is shown and nothing is sent; otherwise the
    ''' port is closed after the call, even if it was already open before the click.
    ''' </summary>
    Private Sub Set_MSC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set_MSC.Click
        Try

            If Not (Seriale_MSC.IsOpen()) Then
                Seriale_MSC.Open()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

        ' The combo's index is passed directly as the input type code.
        Set_Tipo_MSC(txt_inp_MSC.SelectedIndex)
        Seriale_MSC.Close()
    End Sub

    Private Sub Set_valore_MSC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set_valore_MSC.Click
        Dim valore_impostare As Double = 0

        Try
            If Not (Seriale_MSC.IsOpen()) Then
                Seriale_MSC.Open()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try


        Try
            ' CDbl parses using the current culture, so the decimal separator the user types must
            ' match the locale; text that cannot be parsed shows the error and closes the port
            ' before leaving.
            If txt_inp_MSC.SelectedIndex = 2 Then
                valore_impostare = CDbl(txt_sens_MSC.Text.ToString())
            Else
                valore_impostare = CDbl(txt_sens_MSC.Text.ToString())

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Seriale_MSC.Close()
            Exit Sub
        End Try

        Set_misura_MSC(txt_inp_MSC.SelectedIndex, valore_impostare)
        Seriale_MSC.Close()

    End Sub

    Private Sub Apri_COM_MSC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Apri_COM_MSC.Click

        ' Rejects a missing or empty selection before any port property is touched.
        If cmb_com_MSC.SelectedItem Is Nothing OrElse (cmb_com_MSC.SelectedItem.ToString() = "") Then
            MsgBox("Selezionare porta COM per calibratore MSC", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' The settings are applied only while the port is closed, because SerialPort does not
        ' allow PortName to change on an open port.
        If Not (Seriale_MSC.IsOpen()) Then
            Seriale_MSC.PortName = cmb_com_MSC.SelectedItem.ToString()
            Seriale_MSC.BaudRate = 115200
            Seriale_MSC.DataBits = 8
            Seriale_MSC.Encoding = System.Text.Encoding.GetEncoding(28591)
            Seriale_MSC.Parity = IO.Ports.Parity.None
            Seriale_MSC.StopBits = IO.Ports.StopBits.One
            Seriale_MSC.Handshake = IO.Ports.Handshake.None
            Seriale_MSC.DtrEnable = False
            Try
                Seriale_MSC.Open()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
                Exit Sub
            End Try
        End If

        ' The buttons swap only when the port is open, either already or after a successful Open;
        ' a failed open exits and leaves them unchanged.
        Chiudi_COM_MSC.Enabled = True
        Apri_COM_MSC.Enabled = False

    End Sub

    Private Sub Chiudi_COM_MSC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chiudi_COM_MSC.Click
        If Seriale_MSC.IsOpen() Then
            Seriale_MSC.Close()
        End If
        Chiudi_COM_MSC.Enabled = False
        Apri_COM_MSC.Enabled = True

    End Sub

    Private Sub txt_inp_MSC_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_inp_MSC.SelectedIndexChanged
        ' Index 2 is the only choice that shows the sensitivity field that Set_valore_MSC reads.
        If txt_inp_MSC.SelectedIndex = 2 Then
            Label37.Visible = True
            txt_sens_MSC.Visible = True
        Else
            Label37.Visible = False
            txt_sens_MSC.Visible = False

        End If

    End Sub

    Private Sub btn_scrivi_ee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_scrivi_ee.Click

        ' Calcola_float_byte fills the valore_mantissa_* and valore_esponente_segno_bite fields
        ' copied below, so it must run before they are assigned.
        Calcola_float_byte(CDbl(txt_val_ee.Text.ToString()))

        comando.indirizzo_ter = 1
        comando.funzion_ter = 20
        comando.start_hi_ter = 4
        comando.start_low_ter = 0
        comando.n_reg_hi_ter = 0

        ' Val reads only the leading number, so "12abc" gives 12 and non-numeric text gives 0.
        comando.n_reg_low_ter = Val(txt_reg_ee.Text.ToString())
        comando.byte_count_ter = 4

        comando.bite_val(0) = valore_mantissa_low_bite
        comando.bite_val(1) = valore_mantissa_medio_bite
        comando.bite_val(2) = valore_mantissa_high_bite
        comando.bite_val(3) = valore_esponente_segno_bite


        ' crea_comando builds the frame from the comando fields, so it has to come after every
        ' field is set.
        crea_comando()

        ' With abilita_tcp set, comando.vettore_crc is sent through invia_tcp and seriale is still
        ' called afterwards.
        If abilita_tcp = False Then
            seriale()
        Else
            invia_tcp(comando.vettore_crc)
            seriale()
        End If

    End Sub

    ''' <summary>
    ''' Uses the same request as the write handler but with start high byte 2 and no data bytes; the
    ''' value is decoded from dati_ricevuti once seriale returns.
    ''' </summary>
    Private Sub btn_leggi_ee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_leggi_ee.Click

        comando.indirizzo_ter = 1
        comando.funzion_ter = 20
        comando.start_hi_ter = 2
        comando.start_low_ter = 0
        comando.n_reg_hi_ter = 0


        comando.n_reg_low_ter = Val(txt_reg_ee.Text.ToString())
        comando.byte_count_ter = 4


        crea_comando()
        If abilita_tcp = False Then
            seriale()
        Else
            invia_tcp(comando.vettore_crc)
            seriale()
        End If


        ' The four received bytes are passed in descending index order, 6 down to 3;
        ' Calcola_byte_float_32 leaves its result in valore_float.
        Calcola_byte_float_32(dati_ricevuti(6), dati_ricevuti(5), dati_ricevuti(4), dati_ricevuti(3))

        ' controllo_flt_3025 keeps the value read, alongside the text shown to the user.
        controllo_flt_3025 = valore_float
        txt_val_ee.Text = valore_float.ToString

    End Sub

    ''' <summary>
    ''' Sends function 6 with start 0 and numero in the low count byte; on a communication error the
    ''' message is shown and the 500 ms wait is skipped.
    ''' </summary>
    Public Sub tara_DAT3025(ByVal numero As Byte)

        comando.indirizzo_ter = 1
        comando.funzion_ter = 6
        comando.start_hi_ter = 0
        comando.start_low_ter = 0
        comando.n_reg_hi_ter = 0

        comando.n_reg_low_ter = numero
        crea_comando()

        If abilita_tcp = False Then
            seriale()
        Else
            invia_tcp(comando.vettore_crc)
            seriale()
        End If

        If errore_collaudo_comm Then
            MsgBox("Errore di comunicazione con il dispositivo in test", MsgBoxStyle.Critical)
            Exit Sub

        End If
        delay(500)

    End Sub

    Private Sub btn_calcolo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_calcolo.Click
        Dim valore_calc As Single = 0
        Dim valore_exc As Single = 0

        ' Both values pass through Single. For example, 12 / 5 gives "2.400"; a zero excitation
        ' raises no exception and the text shows the culture's infinity or NaN symbol.
        valore_exc = CDbl(txt_vexc.Text.ToString())

        valore_calc = CSng(CDbl(txt_mis.Text.ToString())) / valore_exc
        txt_val_calc.Text = valore_calc.ToString("0.000")
    End Sub

    ''' <summary>
    ''' tipo_ingr selects the mode command to send; the value is then sent in a second line, and
    ''' each reply is read and discarded after 100 ms.
    ''' </summary>
    Public Sub Set_additel(ByVal numero As Double, ByVal tipo_ingr As Byte)

        Dim valore_set As String = ""
        Dim Comando As String = ""
        Dim set_value As String = ""
        Dim flag_TC_K_ad As Boolean = False

Ripeti:

        Select Case tipo_ingr

            Case 0, 16 'mV

                Comando = "SMILLIVOLT"
                set_value = numero.ToString()
                ' Values above 75 restart the Select as type 1 with the flag set, so the number is
                ' sent as volts divided by 1000; for example, 80 becomes 0.08.
                If numero > 75 Then 'passo a TC K
                    tipo_ingr = 1
                    flag_TC_K_ad = True
                    GoTo Ripeti
                End If

            Case 1 'V

                Comando = "SVOLT"

                If flag_TC_K_ad Then
                    set_value = (numero / 1000).ToString()
                Else
                    set_value = numero.ToString()
                End If

            Case 2 'Corrente (mA.)
                Comando = "SCUR:0:0"
                set_value = numero.ToString()

            Case 3 'Ohm 2 fili
                Comando = "SOHM:0:0"
                set_value = numero.ToString()


            Case 4 'ohm 3 fili 100 ohm

                Comando = "SOHM:1:0"
                set_value = numero.ToString()

            Case 5 'RTD pt100 /0 °C

                Comando = "SRTD:0:0:0"
                set_value = numero.ToString()

            Case 6 'RTD pt100 /600 °C

                Comando = "SRTD:6:0:0"
                set_value = numero.ToString()

            Case 7

                Comando = "SRTD:10:0:0"
                set_value = numero.ToString()

            Case 8

                Comando = "STC:6:0:0:0"
                set_value = numero.ToString()

            Case 9

                Comando = "STC:3:0:0:0"
                set_value = numero.ToString()

            Case 10

                Comando = "STC:7:0:0:0"
                set_value = numero.ToString()

            Case 11

                Comando = "STC:1:0:0:0"
                set_value = numero.ToString()

            Case 12

                Comando = "STC:0:0:0:0"
                set_value = numero.ToString()

            Case 13

                Comando = "STC:2:0:0:0"
                set_value = numero.ToString()

            Case 14

                Comando = "STC:4:0:0:0"
                set_value = numero.ToString()


            Case 15
                Comando = "STC:5:0:0:0"
                set_value = numero.ToString()


            ' Unknown types leave Comando empty, yet "255:W:" followed by CRLF is still written.
            Case Else

        End Select

        Try

            If Not (Seriale_additel.IsOpen()) Then
                Seriale_additel.Open()
            End If

            Seriale_additel.ReadTimeout = 3000
            Seriale_additel.WriteTimeout = 3000

            Seriale_additel.DiscardOutBuffer()

            valore_set = "255:W:" + Comando + vbCrLf

            Seriale_additel.DiscardOutBuffer()

            Seriale_additel.Write(valore_set)

            valore_set = ""
            delay(100)

            ' ReadExisting only drains the reply; its content is never checked.
            Seriale_additel.ReadExisting()

            Seriale_additel.DiscardOutBuffer()

            ' numero.ToString() follows the current culture, so its decimal separator is replaced
            ' with a dot before the value is sent.
            valore_set = "255:W:SVAL:" + set_value.Replace(System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator, ".") + vbCrLf
            Seriale_additel.Write(valore_set)

            delay(100)

            Seriale_additel.ReadExisting()

        Catch ex As Exception

            ' Any failure, such as an open error or a timeout, shows this message, and the value
            ' line may not have been sent.
            MsgBox("Errore di comunicazione calibratore", MsgBoxStyle.Critical)
            Exit Sub

        End Try


    End Sub

    ''' <summary>
    ''' If the port is closed, it is configured from cmb_com_additel at 9600 baud with UTF8; with no
    ''' selection the resulting exception is caught and shown.
    ''' </summary>
    Public Function read_additel()
        Dim valore_letto As String = ""
        Dim valore_set As String = ""
        Dim mode As String = ""

        misura_additel = ""

        Try
            If Not (Seriale_additel.IsOpen()) Then
                If (Seriale_additel.IsOpen()) Then
                    Seriale_additel.Close()
                End If

                Seriale_additel.PortName = cmb_com_additel.SelectedItem.ToString()
                Seriale_additel.BaudRate = 9600
                Seriale_additel.DataBits = 8
                Seriale_additel.Encoding = System.Text.Encoding.UTF8
                Seriale_additel.Parity = IO.Ports.Parity.None
                Seriale_additel.StopBits = IO.Ports.StopBits.One
                Seriale_additel.Handshake = IO.Ports.Handshake.None
                Seriale_additel.DtrEnable = False
                Seriale_additel.Open()
            End If


            Seriale_additel.ReadTimeout = 3000
            Seriale_additel.WriteTimeout = 3000

            Seriale_additel.DiscardOutBuffer()

            valore_set = "255:R:MITEM:1" + vbCrLf

            Seriale_additel.DiscardOutBuffer()

            Seriale_additel.Write(valore_set)

            delay(500)

            valore_letto = Seriale_additel.ReadExisting()

            ' Mid is 1-based, so characters 13 to 15 of the reply are compared with "TC:".
            mode = Mid(valore_letto, 13, 3)

            ' When the instrument is not in that mode, it is switched and the call returns without
            ' a measurement, so misura_additel stays "" and valore_tamb becomes 0 until a later
            ' call.
            If (mode <> "TC:") Then
                valore_set = "255:W:MTC:3:0:0" + vbCrLf
                Seriale_additel.DiscardOutBuffer()
                Seriale_additel.Write(valore_set)
                delay(500)
                valore_letto = Seriale_additel.ReadExisting()
            Else
                'SESSIONE LETTURA VALORI CON CONTROLLO MODOOPERATIVO 
                valore_set = "255:R:MITEM:1" + vbCrLf
                Seriale_additel.DiscardOutBuffer()
                Seriale_additel.Write(valore_set)
                delay(100)
                valore_letto = Seriale_additel.ReadExisting()

                ' The mode is read again and four characters are compared; any thermocouple type
                ' other than "TC:K" leaves the measurement empty.
                mode = Mid(valore_letto, 13, 4)


                If (mode = "TC:K") Then
                    valore_set = "255:R:MVAL:1" + vbCrLf
                    Seriale_additel.DiscardOutBuffer()
                    Seriale_additel.Write(valore_set)
                    delay(100)
                    valore_letto = Seriale_additel.ReadExisting()

                    ' Seven characters starting at position 16 are taken as the reading; for
                    ' example, "23.456 " later yields 23.456 through Val.
                    misura_additel = Mid(valore_letto, 16, 7)


                End If


            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try


        ' Val("") is 0, so every failed path leaves valore_tamb at 0.
        valore_tamb = Val(misura_additel)

        ' With no As clause the function returns Object; the value is the raw text, not the
        ' number.
        Return misura_additel

    End Function


End Class
