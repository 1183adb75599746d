''' <summary>
''' The scaling form that Device's Scale button opens on a model with scale ON (DAT3019): it shows
''' registers 30.. of the module and writes edited values back.
''' </summary>
Public Class ScalaturaTests

    ''' <summary>Opens DAT3019 over TCP, polls it and opens Scalatura from Scale_B.</summary>
    Private Sub ApriScalatura()
        OpenModel(10, True)
        Ui(Sub()
               If Forms.Scalatura.Visible Then Forms.Scalatura.Close()
               Forms.Device.true_add.Text = "1"
               Forms.Device.button_single_poll.PerformClick()
               Forms.Device.Scale_B.PerformClick()
           End Sub)
    End Sub

    ''' <summary>Types testo into the value cell of riga, left open, as a user does before clicking Write.</summary>
    Private Sub Digita(ByVal riga As Integer, ByVal testo As String)
        Dim g = Forms.Scalatura.dgv_registri
        g.CurrentCell = g.Rows(riga).Cells(1)
        g.BeginEdit(True)
        g.EditingControl.Text = testo
    End Sub

    <Fact>
    Public Sub Scale_mostra_registri_30_e_scrive_il_valore_modificato()
        Slave.WriteRegs(1, 30, 11, 12, 13, 14, 15, 16, 17, 65535)
        ApriScalatura()
        Dim righe = UiGet(Function() Forms.Scalatura.dgv_registri.Rows.Cast(Of DataGridViewRow)().
                              Select(Function(r) r.Cells(0).Value.ToString() & "=" & r.Cells(1).Value.ToString()).ToList())
        Assert.Equal({"30=11", "31=12", "32=13", "33=14", "34=15", "35=16", "36=17", "37=-1"}, righe)

        Ui(Sub()
               Digita(2, "-300")
               Forms.Scalatura.b_scrivi.PerformClick()
           End Sub)
        Assert.Equal({11, 12, 65236, 14}, Slave.ReadRegs(1, 30, 4))
        Assert.Equal("-300", UiGet(Function() Forms.Scalatura.dgv_registri.Rows(2).Cells(1).Value.ToString()))
    End Sub

    <Fact>
    Public Sub Scrivi_rifiuta_un_valore_non_numerico()
        Slave.WriteRegs(1, 30, 21, 22)
        ApriScalatura()
        Dim messaggi = Ui(Sub()
                              Forms.Scalatura.dgv_registri.Rows(0).Cells(1).Value = "5"
                              Digita(1, "abc")
                              Forms.Scalatura.b_scrivi.PerformClick()
                          End Sub)
        ' One message, naming the register, in whichever language is in use.
        Assert.Contains("31", Assert.Single(messaggi))
        Assert.Equal({21, 22}, Slave.ReadRegs(1, 30, 2))
    End Sub

End Class
