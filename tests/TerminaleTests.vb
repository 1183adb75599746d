''' <summary>
''' The Modbus terminal, opened from Form1's menu, against the stand-in module over TCP and RTU.
''' </summary>
Public Class TerminaleTests

    ''' <summary>
    ''' Opens the port (TCP 127.0.0.1:502 or RTU on COM1) and the terminal from Form1's menu.
    ''' </summary>
    Private Shared Function Terminale(ByVal tcp As Boolean) As Modbus.terminale_comunicazione
        OpenModel(4, tcp)
        Ui(Sub() Forms.Form1.CommunicationToolStripMenuItem.PerformClick())
        Return UiGet(Function() Forms.terminale_comunicazione)
    End Function

    ''' <summary>
    ''' Upper-casing lets the assertions match hex bytes and exception names whatever case Form1
    ''' writes them in.
    ''' </summary>
    Private Shared Function Risposta() As String
        Return UiGet(Function() Forms.Form1.Txt_response.Text).ToUpper()
    End Function

    <Fact>
    Public Sub Lettura_coil_e_ingressi_mostra_i_bit()
        ' Each pass runs the same steps and expectations, first over TCP and then over RTU, so
        ' both transports must decode the reply the same way.
        For Each tcp In {True, False}
            Dim t = Terminale(tcp)
            ' Coils 100 to 109 get the pattern on, off, on, off ×5, on. CheckBox1 to CheckBox3
            ' show 100 to 102 (on, off, on). CheckBox9 and CheckBox10 show 108 (off) and 109 (on).
            ' CheckBox11 would be 110, which lies past the ten coils read and so stays off.
            Slave.WriteCoils(1, 100, True, False, True, False, False, False, False, False, False, True)
            ' The combo index is used as the function code (the query check in the register test
            ' shows 3 and 4 going out as-is). Reading coils (1) and reading inputs (2) must show
            ' the same bits here.
            For Each funzione In {1, 2}
                Ui(Sub()
                       t.Sel_funz_combo.SelectedIndex = funzione
                       t.start_r.Text = "100"
                       t.numero_r.Text = "10"
                       t.send_term.PerformClick()
                   End Sub)
                Dim spunte = UiGet(Function() {t.CheckBox1, t.CheckBox2, t.CheckBox3, t.CheckBox9, t.CheckBox10, t.CheckBox11}.Select(Function(c) c.Checked).ToArray())
                Assert.Equal({True, False, True, False, True, False}, spunte)
                ' Label58 holds the last address read: 100 + 10 − 1 = 109.
                Assert.Equal("109", UiGet(Function() t.Label58.Text))
            Next
        Next
    End Sub

    <Fact>
    Public Sub Lettura_registri_per_tipo_di_riga()
        ' Int16, UInt32 big endian, UInt32 big endian byte swapped, Float32 big endian, ASCII.
        Slave.WriteRegs(1, 110, 65534, 1, 0, &H3412, &H7856, &H3FC0, 0, &H4142)
        ' 65534 as Int16 gives −2. The registers 1, 0 give 0x00010000 = 65536. The byte-swapped
        ' pair gives 0x12345678 = 305419896. 0x3FC00000 as Float32 is 1.5. 0x4142 is shown low
        ' byte first, so it reads as "BA".
        For Each tcp In {True, False}
            Dim t = Terminale(tcp)
            For Each funzione In {3, 4}
                Ui(Sub()
                       t.Sel_funz_combo.SelectedIndex = funzione
                       t.start_r.Text = "110"
                       t.numero_r.Text = "5"
                       ' btn_set builds the five rows from numero_r, so it must be pressed before
                       ' each row's type is chosen.
                       t.btn_set.PerformClick()
                       t.cmb_type_0.SelectedIndex = 3
                       t.cmb_type_1.SelectedIndex = 4
                       t.cmb_type_2.SelectedIndex = 6
                       t.cmb_type_3.SelectedIndex = 12
                       t.cmb_type_4.SelectedIndex = 16
                       t.send_term.PerformClick()
                   End Sub)
                Dim valori = UiGet(Function() {t.bite0, t.bite1, t.bite2, t.bite3, t.bite4}.Select(Function(b) b.Text).ToArray())
                Assert.Equal({"-2", "65536", "305419896", "1.5", "BA"}, valori)
                ' Three of the five rows take two registers each, so the request covers 1 + 2 + 2
                ' + 2 + 1 = 8 registers from 110. On the wire that is 00 6E 00 08.
                Assert.Contains(String.Format("01 {0:00} 00 6E 00 08", funzione), UiGet(Function() Forms.Form1.Txt_query.Text).ToUpper())
            Next
        Next
    End Sub

    <Fact>
    Public Sub Scrittura_singola_coil_e_registro()
        Dim t = Terminale(True)
        Slave.WriteRegs(1, 120, 0)
        For Each acceso In {True, False}
            Ui(Sub()
                   t.Sel_funz_combo.SelectedIndex = 5
                   t.start_r.Text = "121"
                   ' The on or off button sets the value for function 5 at coil 121. The readback
                   ' after each press shows that both states reach the module.
                   If acceso Then t.B_coil_on.PerformClick() Else t.B_coil_off.PerformClick()
                   t.send_term.PerformClick()
               End Sub)
            Assert.Equal(acceso, Slave.ReadCoils(1, 121, 1)(0))
        Next
        ' A negative value goes out in two's complement.
        Ui(Sub()
               t.Sel_funz_combo.SelectedIndex = 6
               t.start_r.Text = "120"
               ' −2 is sent as 0x10000 − 2 = 65534.
               t.numero_r.Text = "-2"
               t.send_term.PerformClick()
           End Sub)
        Assert.Equal({65534}, Slave.ReadRegs(1, 120, 1))
    End Sub

    <Fact>
    Public Sub Scrittura_multipla_coil_e_registri()
        Dim t = Terminale(True)
        ' All ten coils start on, so the unticked boxes prove that zeros were actually written.
        Slave.WriteCoils(1, 130, True, True, True, True, True, True, True, True, True, True)
        Ui(Sub()
               t.Sel_funz_combo.SelectedIndex = 7
               t.start_r.Text = "130"
               t.numero_c.Text = "10"
               t.CheckBox1.Checked = True
               t.CheckBox3.Checked = True
               t.CheckBox10.Checked = True
               t.send_term.PerformClick()
           End Sub)
        ' The ticked boxes 1, 3 and 10 map to coils 130, 132 and 139.
        Assert.Equal({True, False, True, False, False, False, False, False, False, True}, Slave.ReadCoils(1, 130, 10))

        ' The bytes typed in the panel reach the module, high byte first.
        Ui(Sub()
               t.Sel_funz_combo.SelectedIndex = 8
               t.start_r.Text = "140"
               t.numero_r.Text = "2"
               ' cnt is the byte count: 4 bytes for the two registers.
               t.cnt.Text = "4"
               t.bite0.Text = "18"
               t.bite1.Text = "52"
               t.bite2.Text = "86"
               t.bite3.Text = "120"
               t.send_term.PerformClick()
           End Sub)
        ' The bytes 18, 52, 86 and 120 are 0x12, 0x34, 0x56 and 0x78, paired high byte first into
        ' 0x1234 and 0x5678.
        Assert.Equal({&H1234, &H5678}, Slave.ReadRegs(1, 140, 2))
    End Sub

    <Fact>
    Public Sub Lettura_scrittura_23_e_eeprom_20_su_rtu()
        ' The EEPROM entries are listed only in test mode (collaudo), when the terminal loads.
        Ui(Sub()
               ' An already open terminal is closed, so that its load runs again with collaudo
               ' set.
               If Forms.terminale_comunicazione.Visible Then Forms.terminale_comunicazione.Close()
               Modbus.Module1.collaudo = True
           End Sub)
        Try
            Dim t = Terminale(False)
            ' The two registers read back appear in the reply as the bytes 01 02 03 04.
            Slave.WriteRegs(1, 150, &H102, &H304)
            Ui(Sub()
                   t.Sel_funz_combo.SelectedIndex = 9
                   t.start_r.Text = "150"
                   t.numero_r.Text = "2"
                   ' The write half of the same request targets register 160, with the two bytes 0
                   ' and 42 forming the value 42.
                   t.start_r_w23.Text = "160"
                   t.numero_r_w23.Text = "1"
                   t.cnt.Text = "2"
                   t.bite0.Text = "0"
                   t.bite1.Text = "42"
                   t.send_term.PerformClick()
               End Sub)
            Assert.Equal({42}, Slave.ReadRegs(1, 160, 1))
            Assert.Contains("01 02 03 04", Risposta())

            ' Write two EEPROM registers (4 bytes) at 1000, then read them back.
            Ui(Sub()
                   t.Sel_funz_combo.SelectedIndex = 11
                   t.start_r.Text = "1000"
                   t.numero_r.Text = "2"
                   ' The bytes 171, 205, 239 and 1 are AB CD EF 01 in hex, which is exactly what
                   ' the read-back must echo.
                   t.bite0.Text = "171"
                   t.bite1.Text = "205"
                   t.bite2.Text = "239"
                   t.bite3.Text = "1"
                   t.send_term.PerformClick()
               End Sub)
            ' Both the write and the read are answered with function byte 14 hex (20), followed by
            ' the byte count 04.
            Assert.Contains("01 14 04", Risposta())
            Ui(Sub()
                   t.Sel_funz_combo.SelectedIndex = 10
                   t.start_r.Text = "1000"
                   t.numero_r.Text = "2"
                   t.send_term.PerformClick()
               End Sub)
            Assert.Contains("01 14 04 AB CD EF 01", Risposta())
        Finally
            ' collaudo is reset and the terminal closed, so later tests get a terminal loaded
            ' without the EEPROM entries.
            Ui(Sub()
                   Modbus.Module1.collaudo = False
                   Forms.terminale_comunicazione.Close()
               End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub Start_ripete_la_funzione_fino_a_stop()
        Dim t = Terminale(True)
        Slave.WriteRegs(1, 170, 0)
        Ui(Sub()
               t.Sel_funz_combo.SelectedIndex = 6
               t.start_r.Text = "170"
               t.numero_r.Text = "11"
               ' While the loop runs, a later pass sends a changed value; then Stop is pressed.
               Dim passi = 0
               ' The Windows Forms timer ticks on the UI thread every 300 ms. The field is changed
               ' on the first tick, and Start is pressed again on the third.
               Dim orologio As New System.Windows.Forms.Timer With {.Interval = 300}
               AddHandler orologio.Tick, Sub()
                                             passi += 1
                                             If passi = 1 Then t.numero_r.Text = "22"
                                             If passi = 3 Then
                                                 orologio.Stop()
                                                 ' A second press of the same button stops the loop,
                                                 ' which the checks below confirm.
                                                 t.start_comm.PerformClick()
                                             End If
                                         End Sub
               orologio.Start()
               t.start_comm.PerformClick()
           End Sub, 30)
        ' Finding 22 rather than 11 proves that later passes reread numero_r instead of reusing
        ' the first value.
        Assert.Equal({22}, Slave.ReadRegs(1, 170, 1))
        Assert.Equal("Start", UiGet(Function() t.start_comm.Text))
        ' After Stop, the button text, the send button and Form1's menu must all be back in their
        ' idle state.
        Assert.True(UiGet(Function() t.send_term.Enabled AndAlso Forms.Form1.MenuStrip1.Enabled))
    End Sub

    <Fact>
    Public Sub Indirizzo_assente_mostra_la_eccezione()
        For Each tcp In {True, False}
            Dim t = Terminale(tcp)
            Ui(Sub()
                   t.Sel_funz_combo.SelectedIndex = 6
                   ' Address 2000 is absent from the module, so the reply must carry the Modbus
                   ' exception for an illegal data address.
                   t.start_r.Text = "2000"
                   t.numero_r.Text = "1"
                   t.send_term.PerformClick()
               End Sub)
            Assert.Contains("ILLEGAL DATA ADDRESS", Risposta())
        Next
    End Sub

End Class
