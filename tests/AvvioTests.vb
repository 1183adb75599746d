''' <summary>
''' The program's start: start form, language choice, model menu, and one poll over TCP and RTU.
''' </summary>
Public Class AvvioTests

    <Fact>
    Public Sub Avvio_lingua_modello_e_lettura()
        ' Runs before every other test collection (see AvvioPrima), so the start form still shows
        ' and no language has been chosen yet.
        StartProgram()
        Dim versione = UiGet(Function() Forms.Introduzione.Label_vers.Text)
        Assert.StartsWith("Vers. ", versione)

        ' Ui returns the texts of the message boxes the clicks raised, and choosing Italian must
        ' raise one starting with Attenzione.
        Dim messaggi = Ui(Sub()
                              Forms.Introduzione.Chk_porte.Checked = False
                              Forms.Introduzione.italiano.PerformClick()
                          End Sub)
        Assert.Contains(messaggi, Function(m) m.StartsWith("Attenzione"))
        Assert.Equal("Porta COM", UiGet(Function() Forms.Form1.Label2.Text))
        Assert.Contains("TCP-IP", UiGet(Function() Forms.Form1.porta.Items.Cast(Of Object).Select(Function(o) o.ToString()).ToList()))

        For Each tcp In {True, False}
            OpenModel(4, tcp)
            ' 1234 is 0x04D2, the bytes the reply must carry.
            Slave.WriteRegs(1, 0, 1234)
            Ui(Sub()
                   ' Cleared first so the checks below see only this poll's reply.
                   Forms.Form1.Txt_response.Text = ""
                   Forms.Form1.DAT3016ToolStripMenuItem.PerformClick()
                   Forms.Device.true_add.Text = "1"
                   Forms.Device.button_single_poll.PerformClick()
               End Sub)
            Assert.Equal("DAT3016", UiGet(Function() Modbus.Module1.dispositivo.disp))
            Assert.True(UiGet(Function() Forms.Device.Visible))
            Dim domanda = UiGet(Function() Forms.Form1.Txt_query.Text)
            Dim risposta = UiGet(Function() Forms.Form1.Txt_response.Text)
            ' Unit 1, function 4, starting register 0.
            Assert.Contains("01 04 00 00", domanda.ToUpper())
            Assert.Contains("04 D2", risposta.ToUpper())
        Next

        ' ASCII chosen before a socket is opened and closed: COM1 is then opened in ASCII all the same.
        Ui(Sub() Forms.Form1.tipo_modbus.SelectedIndex = 1)
        ' With tcp True, OpenModel leaves tipo_modbus at index 1, while its RTU path would reset
        ' it to 0.
        OpenModel(4, True)
        Ui(Sub()
               Forms.Form1.Chiudi_com.PerformClick()
               Forms.Form1.porta.SelectedItem = "COM1"
               Forms.Form1.Apri_porta.PerformClick()
               Forms.Form1.Txt_response.Text = ""
               Forms.Device.button_single_poll.PerformClick()
           End Sub)
        ' A Modbus ASCII frame starts with a colon.
        Assert.StartsWith(":", UiGet(Function() Forms.Form1.Txt_response.Text).Trim())
    End Sub

End Class
