''' <summary>
''' Form1's menu: the DIP-switch wizard (Wizard > Dip-switch) and File > Language.
''' </summary>
Public Class SwitchTests

    ''' <summary>
    ''' Joins the Text of sw_&lt;riga&gt;_1 to sw_&lt;riga&gt;_N with spaces, where N is 8 for the
    ''' "add" row and 7 for any other row, so that each assertion compares one whole bank of
    ''' switches at once.
    ''' </summary>
    Private Function Interruttori(ByVal riga As String) As String
        Return UiGet(Function() String.Join(" ", Enumerable.Range(1, If(riga = "add", 8, 7)).
                         Select(Function(n) Forms.switch.Controls("sw_" & riga & "_" & n).Text)))
    End Function

    <Fact>
    Public Sub Dipswitch_da_menu_indirizzo_5_a_9600()
        OpenModel(19, True)
        Ui(Sub()
               Forms.Form1.DipswitchToolStripMenuItem.PerformClick()
               Forms.switch.txt_add.Text = "5"
               Forms.switch.cmb_baud.SelectedItem = "9600"
               Forms.switch.b_calcola.PerformClick()
           End Sub)
        Assert.True(UiGet(Function() Forms.switch.Visible))
        ' Switch 1 is the lowest bit of the address: 5 = 1 + 4, so switches 1 and 3 are ON and the
        ' other six are OFF.
        Assert.Equal("ON OFF ON OFF OFF OFF OFF OFF", Interruttori("add"))
        ' 9600 is code 3, with 8 data bits (bit 3), no parity and RTU (bit 6).
        Assert.Equal("ON ON OFF ON OFF OFF ON", Interruttori("com"))
    End Sub

    <Fact>
    Public Sub Dipswitch_indirizzo_solo_da_1_a_247()
        OpenModel(19, True)
        Ui(Sub() Forms.Form1.DipswitchToolStripMenuItem.PerformClick())
        ' Each bound is tried just past its edge, 0 below and 248 above, and each try must give
        ' exactly one message naming 247.
        For Each fuori In {"0", "248"}
            Dim messaggi = Ui(Sub()
                                  Forms.switch.txt_add.Text = fuori
                                  Forms.switch.b_calcola.PerformClick()
                              End Sub)
            Assert.Contains("247", Assert.Single(messaggi))
        Next
        Dim ok = Ui(Sub()
                        Forms.switch.txt_add.Text = "247"
                        Forms.switch.b_calcola.PerformClick()
                    End Sub)
        Assert.Empty(ok)
        ' 247 is 11110111 in binary, so read from the lowest bit up only switch 4 is OFF.
        Assert.Equal("ON ON ON OFF ON ON ON ON", Interruttori("add"))
    End Sub

    <Fact>
    Public Sub File_Language_torna_a_Introduzione_e_cambia_lingua()
        OpenModel(19, True)
        ' This test changes the language, and the forms and Module1 state carry over to the other
        ' tests, so the current language is saved here and restored at the end.
        Dim italiano = UiGet(Function() Modbus.Module1.lingua_i)
        Ui(Sub()
               ' An open switch form is closed first so that the one opened later is a new one and
               ' must show the French title.
               If Forms.switch.Visible Then Forms.switch.Close()
               Forms.Form1.LanguageToolStripMenuItem.PerformClick()
           End Sub)
        Assert.True(UiGet(Function() Forms.Introduzione.Visible))
        Assert.False(UiGet(Function() Forms.Form1.Visible))

        ' The fra button picks French. It also hides Introduzione and shows Form1 again, which the
        ' next two assertions check.
        Ui(Sub() Forms.Introduzione.fra.PerformClick())
        Assert.True(UiGet(Function() Forms.Form1.Visible))
        Assert.False(UiGet(Function() Forms.Introduzione.Visible))
        ' Form1 itself, loaded already, takes it too: a label, a menu, the socket texts and status.
        Assert.Equal("Port COM", UiGet(Function() Forms.Form1.Label2.Text))
        Assert.Equal("Quitter", UiGet(Function() Forms.Form1.ExitToolStripMenuItem.Text))
        Assert.Equal("Ouvrir Socket", UiGet(Function() Forms.Form1.Apri_porta.Text))
        Assert.Equal("Socket Ouverte", UiGet(Function() Forms.Form1.Lb_status.Text))
        ' A form opened afterwards takes the new language.
        Ui(Sub() Forms.Form1.DipswitchToolStripMenuItem.PerformClick())
        Assert.Equal("Interrupteur DIP", UiGet(Function() Forms.switch.Text))

        ' The language in use before the test is chosen again.
        Ui(Sub()
               Forms.switch.Close()
               Forms.Form1.LanguageToolStripMenuItem.PerformClick()
               ' Only Italian and English are restored: any other language in use before the test
               ' comes back as English.
               If italiano Then Forms.Introduzione.italiano.PerformClick() Else Forms.Introduzione.engl.PerformClick()
           End Sub)
        Assert.True(UiGet(Function() Forms.Form1.Visible))
    End Sub

End Class
