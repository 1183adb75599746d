' Main window for talking Modbus to a device over a serial port or a TCP socket. Load fills the
' port-setting combo boxes and applies the language and menu choices. Apri_porta_Click opens
' either SerialPort1 or a new TcpClient from those settings, and Chiudi_com_Click closes it and
' unlocks the settings again. The choice between the two transports is the shared flag
' abilita_tcp, which in this form only porta_SelectedIndexChanged sets, so the port combo decides
' the path before opening. The model menu items each pass a numeric code to ricarica_form, which
' stores a model string in dispositivo.disp, calls Leggi_file and shows Device again; texts come
' in Italian, English or French from the lingua_i, lingua_e and lingua_f flags.
Imports System.IO
Imports System.IO.Ports
Imports System.Net

Public Class Form1

    ''' <summary>
    ''' Runs once when the form loads and gives every combo box a default selection; the later
    ''' tipo_modbus selection goes on to rebuild parita and data_bit through its own handler.
    ''' </summary>
    Private Sub Form1_load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Settings the startup location of the form to top left
        Me.Location = New Point(20, 20)

        ' Label18 gets the executable's last write time and is shown only when collaudo is True;
        ' otherwise it stays hidden with the text the designer gave it.
        If collaudo = True Then
            'Output version com file compilazione
            Label18.Text = "Compiled: " & File.GetLastWriteTime(Application.ExecutablePath).ToString
        End If
        If collaudo = True Then
            Label18.Visible = True
        Else
            Label18.Visible = False
        End If

        Me.Text = "MODBUS_DAT3000_DAT10000"
        ' For the two listed cliente values the two series menus are shown or hidden; any other
        ' value leaves them as the designer set them.
        Select Case cliente
            Case "LANROZA"
                DAT3000ToolStripMenuItem.Visible = True
                DAT10000ToolStripMenuItem.Visible = True
            Case "RENVENIA"
                DAT3000ToolStripMenuItem.Visible = False
                DAT10000ToolStripMenuItem.Visible = False
        End Select
        trova_porta()



        ' COM port combobox filling
        vel_porta.Items.Add("1200")
        vel_porta.Items.Add("2400")
        vel_porta.Items.Add("4800")
        vel_porta.Items.Add("9600")
        vel_porta.Items.Add("19200")
        vel_porta.Items.Add("38400")
        vel_porta.Items.Add("57600")
        vel_porta.Items.Add("115200")
        ' Index 3 selects "9600"; Apri_porta_Click turns the selected text into the baud rate with
        ' Val, so each entry must stay a plain number.
        vel_porta.SelectedIndex = 3

        ' Parity combobox filling
        parita.Items.Add("None")
        parita.Items.Add("Odd")
        parita.Items.Add("Even")
        parita.Items.Add("Space")
        ' The item order is the index that Apri_porta_Click maps to a Parity value: 0 None, 1 Odd,
        ' 2 Even, 3 Space in RTU mode.
        parita.SelectedIndex = 0

        ' Stop bit combobox filling
        stop_porta.Items.Add("1")
        stop_porta.Items.Add("2")
        stop_porta.SelectedIndex = 0

        ' Dat bit combobox filling
        data_bit.Items.Add("7")
        data_bit.Items.Add("8")
        ' This list does not last: setting tipo_modbus.SelectedIndex below raises
        ' tipo_modbus_SelectedIndexChanged, which clears data_bit and leaves only "8" for RTU (or
        ' only "7" for ASCII).
        data_bit.SelectedIndex = 1

        'Modbus 
        tipo_modbus.Items.Add("RTU")
        tipo_modbus.Items.Add("ASCII")
        ' Moving the selection from none to index 0 raises tipo_modbus_SelectedIndexChanged, which
        ' sets comando.rtu and refills parita with the same four RTU items, selection back at 0.
        tipo_modbus.SelectedIndex = 0

        ' Radio button to show if the port is open or close (Green or Gray)
        staus_porta.BackColor = Color.Gray
        ' An empty Lb_status means no port or socket has been opened or closed yet; cambia_lingua
        ' relies on it to leave the status text blank.
        Lb_status.Text = ""

        ' Set the startup time serial port
        time_serial = 1000.0
        ' These are only the starting texts; Apri_porta_Click reads time_com and delay_poll again
        ' with Val on each open, so the 1000 shown in time_com becomes a 1000 ms read time-out
        ' unless edited.
        delay_poll.Text = "20"

        ' Time serial (ms) in the textbox
        time_com.Text = time_serial.ToString
        ' Called after the combo boxes are filled and before the Wizard and test-only menu items
        ' are shown or hidden; it changes texts only.
        imposta_lingua()
        'menutrip 
        Select Case cliente
            ' As with the series menus, a cliente value other than these two leaves
            ' WizardToolStripMenuItem as the designer set it.
            Case "LANROZA"
                WizardToolStripMenuItem.Visible = True
            Case "RENVENIA"
                WizardToolStripMenuItem.Visible = False
        End Select
        ' DAT3010 and DAT3148GALVANO are offered only when collaudo is set.
        If collaudo = True Then
            DAT3010ToolStripMenuItem.Visible = True
            DAT3148GALVANOToolStripMenuItem.Visible = True
        Else
            DAT3010ToolStripMenuItem.Visible = False
            DAT3148GALVANOToolStripMenuItem.Visible = False
        End If


    End Sub

    ''' <summary>
    ''' Sets Form1's own texts from the language flags: called by Form1_load and, through
    ''' cambia_lingua, by Introduzione's flags.
    ''' </summary>
    Public Sub imposta_lingua()
        ' The flags are tested in Italian, English, French order, so if more than one is True the
        ' first wins, and if none is True every text stays as it was.
        If lingua_i = True Then
            Label2.Text = "Porta COM"
            Label4.Text = "Parità"
            Label6.Text = "Modalità"
            Label8.Text = "Domanda"
            Label9.Text = "Risposta"
            GroupBox1.Text = "Impostazioni porta COM"
            Apri_porta.Text = "Apri Com"
            Chiudi_com.Text = "Chiudi Com"
            Label1.Text = "Stato porta"
            Label10.Text = "Time-out Porta (ms)"

            ' Menu strip
            ExitToolStripMenuItem.Text = "Esci"
            LanguageToolStripMenuItem.Text = "Lingua"
            SettingsToolStripMenuItem.Text = "Strumenti"
            ModelloToolStripMenuItem.Text = "Modello"
            WizardToolStripMenuItem.Text = "DIP Wizard "
            CommunicationToolStripMenuItem.Text = "Terminale Modbus"
            refresh_porta.Text = "Aggiorna Lista Porte COM"
            Label13.Text = "Numero mess TCP"
            DAT3000ToolStripMenuItem.Text = "SERIE DAT3000"
            DAT10000ToolStripMenuItem.Text = "SERIE DAT10000"
            DipswitchToolStripMenuItem.Text = "Interruttori DIP"
            Label17.Text = "N° errori TCP"

        ElseIf lingua_e = True Then
            Label2.Text = "COM Port"
            Label4.Text = "Parity"
            Label6.Text = "Mode"
            Label8.Text = "Query"
            Label9.Text = "Response"
            GroupBox1.Text = "Com port settings"
            Apri_porta.Text = "Open Com"
            Chiudi_com.Text = "Close Com"
            Label1.Text = "Port status"
            Label10.Text = "Port Time-out (ms)"

            ' Menu strip
            ExitToolStripMenuItem.Text = "Exit"
            LanguageToolStripMenuItem.Text = "Language"
            SettingsToolStripMenuItem.Text = "Tools"
            ModelloToolStripMenuItem.Text = "Model"
            WizardToolStripMenuItem.Text = "Wizard DIP"
            CommunicationToolStripMenuItem.Text = "Modbus Terminal"
            refresh_porta.Text = "Refresh COM Port list"
            Label13.Text = "Number TCP Mess."
            DAT3000ToolStripMenuItem.Text = "DAT3000 SERIES"
            DAT10000ToolStripMenuItem.Text = "DAT10000 SERIES"
            DipswitchToolStripMenuItem.Text = "DIP Switches"
            Label17.Text = "N° TCP errors"

        ElseIf lingua_f = True Then
            Label2.Text = "Port COM"
            Label4.Text = "Parité"
            Label6.Text = "Mode"
            Label8.Text = "Requête"
            Label9.Text = "Réponse"
            GroupBox1.Text = "Port COM paramètres"
            Apri_porta.Text = "Ouvrir port COM"
            Chiudi_com.Text = "Fermer port COM"
            Label1.Text = "État port"
            Label10.Text = "Port Time-out (ms)"

            ' Menu strip
            ExitToolStripMenuItem.Text = "Quitter"
            LanguageToolStripMenuItem.Text = "Langue"
            SettingsToolStripMenuItem.Text = "Outils"
            ModelloToolStripMenuItem.Text = "Dispositif"
            WizardToolStripMenuItem.Text = "DIP Assistant"
            CommunicationToolStripMenuItem.Text = "Modbus Terminal"
            refresh_porta.Text = "Rafraîchir liste portes COM"
            Label13.Text = "Nombre TCP Mess."
            DAT3000ToolStripMenuItem.Text = "DAT3000 SERIES"
            DAT10000ToolStripMenuItem.Text = "DAT10000 SERIES"
            DipswitchToolStripMenuItem.Text = "Interrupteur DIP"
            Label17.Text = "N° TCP erreurs"

        End If
    End Sub

    ''' <summary>
    ''' Introduzione's flags after File > Language: Form1 is loaded already, so its texts, the port
    ''' texts and the status text are set again in the new language, as Load, porta and Apri_porta set them.
    ''' </summary>
    Public Sub cambia_lingua()
        ' imposta_lingua sets Apri_porta, Chiudi_com, Label1 and Label10 to the serial texts, so
        ' it must run first; the porta handler then overwrites them with the socket texts when
        ' TCP-IP is selected.
        imposta_lingua()
        ' Besides the texts, the handler also sets abilita_tcp and the two group boxes again from
        ' the current porta selection, which leaves them as they were.
        porta_SelectedIndexChanged(Me, EventArgs.Empty)
        If Lb_status.Text = "" Then Exit Sub
        ' Only a successful open paints staus_porta LawnGreen, so the colour tells open from
        ' closed without touching the port or socket.
        Dim aperta As Boolean = staus_porta.BackColor = Color.LawnGreen
        If lingua_i = True Then
            ' Example: TCP selected and connected in Italian gives "Socket Aperto"; serial and
            ' closed gives "Porta Chiusa", the same strings Apri_porta_Click and Chiudi_com_Click
            ' write.
            Lb_status.Text = If(abilita_tcp, If(aperta, "Socket Aperto", "Socket Chiuso"), If(aperta, "Porta Aperta", "Porta Chiusa"))
        ElseIf lingua_e = True Then
            Lb_status.Text = If(abilita_tcp, If(aperta, "Socket Open", "Socket Closed"), If(aperta, "Port Open", "Port Closed"))
        ElseIf lingua_f = True Then
            Lb_status.Text = If(abilita_tcp, If(aperta, "Socket Ouverte", "Socket Fermée"), If(aperta, "Port Ouvert", "Port Fermée"))
        End If
    End Sub

    ' Function to select from menu strip at catalog strings
    Private Sub DAT3011ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT3011ToolStripMenuItem.Click
        ' Each model handler only passes its own code to ricarica_form; the code must match the
        ' Case there that holds this model's string.
        ricarica_form(0)
    End Sub

    Private Sub DAT3014ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT3014ToolStripMenuItem.Click
        ricarica_form(1)
    End Sub

    Private Sub DAT3015IToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT3015IToolStripMenuItem.Click
        ricarica_form(2)
    End Sub

    Private Sub DAT3015VToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT3015VToolStripMenuItem.Click
        ricarica_form(3)
    End Sub

    Private Sub DAT3016ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT3016ToolStripMenuItem.Click
        ricarica_form(4)
    End Sub

    Private Sub DAT3017IToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT3017IToolStripMenuItem.Click
        ricarica_form(5)
    End Sub

    Private Sub DAT3017VToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT3017VToolStripMenuItem.Click
        ricarica_form(6)
    End Sub

    Private Sub DAT3018ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT3018ToolStripMenuItem.Click
        ricarica_form(7)
    End Sub

    Private Sub DAT3016PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT3016PToolStripMenuItem.Click
        ricarica_form(8)
    End Sub

    Private Sub DAT3018PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT3018PToolStripMenuItem.Click
        ricarica_form(9)
    End Sub

    Private Sub DAT3019ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT3019ToolStripMenuItem.Click
        ricarica_form(10)
    End Sub

    Private Sub DAT3022ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT3022ToolStripMenuItem.Click
        ricarica_form(11)
    End Sub

    Private Sub DAT3024ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT3024ToolStripMenuItem.Click
        ricarica_form(12)
    End Sub

    Private Sub DAT3028ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT3028ToolStripMenuItem.Click
        ricarica_form(13)
    End Sub

    Private Sub DAT3130ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT3130ToolStripMenuItem.Click
        ricarica_form(14)
    End Sub

    Private Sub DAT3140ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT3140ToolStripMenuItem.Click
        ricarica_form(15)
    End Sub

    Private Sub DAT3148ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT3148ToolStripMenuItem.Click
        ricarica_form(16)
    End Sub

    Private Sub DAT3188ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT3188ToolStripMenuItem.Click
        ricarica_form(17)
    End Sub

    Private Sub DAT3024ISOToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT3024ISOToolStripMenuItem.Click
        ricarica_form(18)
    End Sub

    Private Sub DAT10014ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT10014ToolStripMenuItem.Click
        ' Codes 19 to 29 are the ones for which ricarica_form shows the Wizard item before the
        ' cliente check.
        ricarica_form(19)
    End Sub

    Private Sub DAT10015ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT10015ToolStripMenuItem.Click
        ricarica_form(20)
    End Sub

    Private Sub DAT10016ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT10016ToolStripMenuItem.Click
        ricarica_form(21)
    End Sub

    Private Sub DAT10017IToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT10017IToolStripMenuItem.Click
        ricarica_form(22)
    End Sub

    Private Sub DAT10017VToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT10017VToolStripMenuItem.Click
        ricarica_form(23)
    End Sub

    Private Sub DAT10018ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT10018ToolStripMenuItem.Click
        ricarica_form(24)
    End Sub

    Private Sub DAT10019ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT10019ToolStripMenuItem.Click
        ricarica_form(25)
    End Sub

    Private Sub DAT10130ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT10130ToolStripMenuItem.Click
        ricarica_form(26)
    End Sub

    Private Sub DAT10148ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT10148ToolStripMenuItem.Click
        ricarica_form(27)
    End Sub

    Private Sub DAT10188ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT10188ToolStripMenuItem.Click
        ricarica_form(28)
    End Sub

    Private Sub DAT10024ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT10024ToolStripMenuItem.Click
        ricarica_form(29)
    End Sub

    Private Sub DAT3015PIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT3015PIToolStripMenuItem.Click
        ricarica_form(30)
    End Sub

    Private Sub DAT3015PVToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT3015PVToolStripMenuItem.Click
        ricarica_form(31)
    End Sub

    Private Sub DAT3017PIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT3017PIToolStripMenuItem.Click
        ricarica_form(32)
    End Sub

    Private Sub DAT3017PVToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT3017PVToolStripMenuItem.Click
        ricarica_form(33)
    End Sub

    Private Sub DAT3012ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT3012ToolStripMenuItem.Click
        ricarica_form(34)
    End Sub

    Private Sub DAT3116ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT3116ToolStripMenuItem.Click
        ricarica_form(35)
    End Sub

    Private Sub DAT3138ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT3138ToolStripMenuItem.Click
        ricarica_form(36)
    End Sub

    Private Sub DAT3010ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT3010ToolStripMenuItem.Click
        ' Code 37 can be chosen from the menu only when collaudo is True, since Load hides this
        ' item otherwise.
        ricarica_form(37)
    End Sub

    Private Sub DAT1485ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT1485ToolStripMenuItem.Click
        ricarica_form(38)
    End Sub
    Private Sub DAT3148GALVANOToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT3148GALVANOToolStripMenuItem.Click
        ' Code 39, like 37, is reachable only when collaudo is True, because Load hides this item
        ' otherwise.
        ricarica_form(39)
    End Sub
    Private Sub DAT3025ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT3025ToolStripMenuItem.Click
        ricarica_form(40)
    End Sub
    Private Sub DAT2016ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT2016ToolStripMenuItem.Click
        ricarica_form(41)
    End Sub
    Private Sub DAT2014ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT2014ToolStripMenuItem.Click
        ricarica_form(42)
    End Sub
    Private Sub DAT2015ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DAT2015ToolStripMenuItem.Click
        ricarica_form(43)
    End Sub

    ''' <summary>
    ''' Switches the window set to another model: Device is closed, Taratura too if Form1 owns it,
    ''' the string for identificatore goes into dispositivo.disp, Wizard and switch visibility are
    ''' adjusted, Leggi_file runs and Device is shown again. A code above 43 matches no Case, so
    ''' dispositivo.disp keeps the previous model while the rest still runs.
    ''' </summary>
    Public Sub ricarica_form(ByVal identificatore As Byte)
        ' Device is closed before the model changes and shown again only at the end, after
        ' Leggi_file has run.
        Device.Close()

        ' To close Gain and Offset form
        If Me.OwnedForms.Contains(Taratura) Then Taratura.Close()

        ' The stored text is exactly the string in each Case, hyphen and suffix included: code 2
        ' stores the "-I" variant and code 3 the "-V" one of the same model.
        Select Case identificatore
            Case 0
                dispositivo.disp = "DAT3011"
            Case 1
                dispositivo.disp = "DAT3014"
            Case 2
                dispositivo.disp = "DAT3015-I"
            Case 3
                dispositivo.disp = "DAT3015-V"
            Case 4
                dispositivo.disp = "DAT3016"
            Case 5
                dispositivo.disp = "DAT3017-I"
            Case 6
                dispositivo.disp = "DAT3017-V"
            Case 7
                dispositivo.disp = "DAT3018"
            Case 8
                dispositivo.disp = "DAT3016-P"
            Case 9
                dispositivo.disp = "DAT3018-P"
            Case 10
                dispositivo.disp = "DAT3019"
            Case 11
                dispositivo.disp = "DAT3022"
            Case 12
                dispositivo.disp = "DAT3024"
            Case 13
                dispositivo.disp = "DAT3028"
            Case 14
                dispositivo.disp = "DAT3130"
            Case 15
                dispositivo.disp = "DAT3140"
            Case 16
                dispositivo.disp = "DAT3148"
            Case 17
                dispositivo.disp = "DAT3188"
            Case 18
                dispositivo.disp = "DAT3024ISO"
            Case 19
                dispositivo.disp = "DAT10014"
            Case 20
                dispositivo.disp = "DAT10015"
            Case 21
                dispositivo.disp = "DAT10016"
            Case 22
                dispositivo.disp = "DAT10017-I"
            Case 23
                dispositivo.disp = "DAT10017-V"
            Case 24
                dispositivo.disp = "DAT10018"
            Case 25
                dispositivo.disp = "DAT10019"
            Case 26
                dispositivo.disp = "DAT10130"
            Case 27
                dispositivo.disp = "DAT10148"
            Case 28
                dispositivo.disp = "DAT10188"
            Case 29
                dispositivo.disp = "DAT10024"
            Case 30
                dispositivo.disp = "DAT3015P-I"
            Case 31
                dispositivo.disp = "DAT3015P-V"
            Case 32
                dispositivo.disp = "DAT3017P-I"
            Case 33
                dispositivo.disp = "DAT3017P-V"
            Case 34
                dispositivo.disp = "DAT3012"
            Case 35
                dispositivo.disp = "DAT3116"
            Case 36
                dispositivo.disp = "DAT3138"
            Case 37
                dispositivo.disp = "DAT3010"
            Case 38
                dispositivo.disp = "DAT1485"
            Case 39
                dispositivo.disp = "DAT3148H"
            Case 40
                dispositivo.disp = "DAT3025"
            Case 41
                dispositivo.disp = "DAT2016"
            Case 42
                dispositivo.disp = "DAT2014"
            Case 43
                dispositivo.disp = "DAT2015"
        End Select
        ' Codes 19 to 29 show the Wizard item; any other code hides it and also hides switch if it
        ' is on screen.
        Select Case identificatore
            Case 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29
                WizardToolStripMenuItem.Visible = True
            Case Else
                WizardToolStripMenuItem.Visible = False
                If switch.Visible = True Then switch.Visible = False
        End Select
        'menutrip 
        Select Case cliente
            Case "LANROZA"
                WizardToolStripMenuItem.Visible = True
            Case "RENVENIA"
                WizardToolStripMenuItem.Visible = False
        End Select
        ' Called only after dispositivo.disp holds the new model string.
        Call Leggi_file()

        ' Passing Me makes Form1 the owner, which puts Device in OwnedForms, where Form1_Closing
        ' finds it.
        Device.Show(Me)

    End Sub

    ' Close the application
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Me.Close() is cancelled in Form1_Closing, which closes the owned forms and Introduzione;
        ' the second Introduzione.Close() then follows.
        Me.Close()
        Introduzione.Close()
    End Sub

    ''' <summary>
    ''' Shows terminale_comunicazione owned by Form1, and only when it is not already visible, so
    ''' repeated clicks do not show it again.
    ''' </summary>
    Private Sub CommunicationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommunicationToolStripMenuItem.Click
        'Open the form Communication
        If terminale_comunicazione.Visible = False Then terminale_comunicazione.Show(Me)
    End Sub

    ' Opens com port 
    Private Sub Apri_porta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Apri_porta.Click

        ' abilita_tcp, set from the porta selection, picks the serial branch or the TCP branch.
        If abilita_tcp = False Then
            'Com port function   
            ' Com settings groupbox
            refresh_porta.Enabled = False
            Chiudi_com.Enabled = True
            Apri_porta.Enabled = False
            ' Requires an item selected in porta, since ToString is called on it; the port name is
            ' that item's text.
            SerialPort1.PortName = porta.SelectedItem.ToString
            ' Val reads the leading number of the item text: "9600" gives 9600, converted to the
            ' Integer BaudRate.
            SerialPort1.BaudRate = Val(vel_porta.SelectedItem)
            SerialPort1.DataBits = Val(data_bit.SelectedItem)
            ' Val("1") gives 1 and Val("2") gives 2, which convert to StopBits.One and
            ' StopBits.Two.
            SerialPort1.StopBits = Val(stop_porta.SelectedItem)
            ' Taken straight from the tipo_modbus index, the same two flags
            ' tipo_modbus_SelectedIndexChanged sets.
            comando.rtu = (tipo_modbus.SelectedIndex = 0)
            comando.asci = (tipo_modbus.SelectedIndex = 1)
            If comando.rtu = True Then
                Select Case parita.SelectedIndex
                    Case 0
                        SerialPort1.Parity = Parity.None
                    Case 1
                        SerialPort1.Parity = Parity.Odd
                    Case 2
                        SerialPort1.Parity = Parity.Even
                    Case 3
                        SerialPort1.Parity = Parity.Space
                End Select
            End If

            If comando.asci = True Then
                ' In ASCII mode the list starts with "Mark" (see
                ' tipo_modbus_SelectedIndexChanged), so index 0 maps to Parity.Mark here; indices
                ' 1 to 3 map as in RTU.
                Select Case parita.SelectedIndex
                    Case 0
                        SerialPort1.Parity = Parity.Mark
                    Case 1
                        SerialPort1.Parity = Parity.Odd
                    Case 2
                        SerialPort1.Parity = Parity.Even
                    Case 3
                        SerialPort1.Parity = Parity.Space
                End Select

            End If
            ' Time-out
            time_serial = Val(time_com.Text)
            ' Val returns 0 for text that does not start with a number, so an empty or non-numeric
            ' time_com fails the check below, while "150ms" is read as 150.
            tempo_poll = Val(delay_poll.Text.ToString)
            ' Values from 100 up are accepted: 100 passes, 99 shows the message and nothing is
            ' opened.
            If time_serial < 100 Then
                If lingua_i = True Then
                    MsgBox("Errore: time-out deve essere maggiore di 100 ms", MsgBoxStyle.Exclamation)
                ElseIf lingua_e = True Then
                    MsgBox("Error: time-out must be greater of 100 ms", MsgBoxStyle.Exclamation)
                ElseIf lingua_f = True Then
                    MsgBox("Erreur: le time-out doit être supérieur à 100 ms", MsgBoxStyle.Exclamation)
                End If
            Else
                ' ReadTimeout is in milliseconds, so the default 1000 gives a one-second read
                ' time-out.
                SerialPort1.ReadTimeout = time_serial

                ' Il valore di polling delay può essere 0
                If tempo_poll < 0 Then

                    If lingua_i = True Then
                        MsgBox("Errore: il valore di Polling Delay deve essere maggiore o uguale a 0", MsgBoxStyle.Exclamation)
                    ElseIf lingua_e = True Then
                        MsgBox("Error: the Polling Delay value must be greater of or equal to 0", MsgBoxStyle.Exclamation)
                    ElseIf lingua_f = True Then
                        MsgBox("Erreur: la valeur du délai d'interrogation doit être supérieure ou égale à 0", MsgBoxStyle.Exclamation)
                    End If

                Else
                    ' Open serial port
                    Try
                        SerialPort1.Open()
                        ' comopen3 mirrors the outcome: IsOpen after a successful Open, False
                        ' after any exception below.
                        comopen3 = SerialPort1.IsOpen
                    Catch ex As Exception
                        ' Any failure to open ends here, not only a port already in use.
                        ' Chiudi_com_Click restores the buttons and settings, and the error text
                        ' is shown before leaving.
                        comopen3 = False
                        Call Chiudi_com_Click(Me, EventArgs.Empty)
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                        Exit Sub
                    End Try

                    ' Open either throws, handled above, or returns; the Else below runs only if
                    ' IsOpen is still False after it returned.
                    If SerialPort1.IsOpen = True Then
                        ' LawnGreen is the open marker that cambia_lingua tests.
                        staus_porta.BackColor = Color.LawnGreen

                        If lingua_i = True Then
                            Lb_status.Text = "Porta Aperta"
                        ElseIf lingua_e = True Then
                            Lb_status.Text = "Port Open"
                        ElseIf lingua_f = True Then
                            Lb_status.Text = "Port Ouvert"
                        End If


                    Else
                        staus_porta.BackColor = Color.Gray

                        If lingua_i = True Then
                            Lb_status.Text = "Porta Chiusa"
                            MsgBox("Errore: porta Com in uso; chiudere e riprovare", MsgBoxStyle.Exclamation)
                        ElseIf lingua_e = True Then
                            Lb_status.Text = "Port Closed"
                            MsgBox("Error: Com Port is already opened; close it and retry", MsgBoxStyle.Exclamation)
                        ElseIf lingua_f = True Then
                            Lb_status.Text = "Port Fermée"
                            MsgBox("Erreur: le port Com est déjà ouvert; fermez-le et réessayezy", MsgBoxStyle.Exclamation)
                        End If


                    End If

                End If
            End If

        Else
            'Tcp/Ip function
            ' It abbreviates the condition from ip test protocol by default is rtu
            If abilita_tcp = True Then
                comando.asci = False
                comando.rtu = True
            End If

            tempo_poll = Val(delay_poll.Text.ToString)

            ' Reset number messages tcp 
            numero_messaggi_tcp = 0.0

            ' delete the strings of query and response between the operators
            Me.Txt_query.Text = ""
            Me.Txt_response.Text = ""

            Chiudi_com.Enabled = True
            Apri_porta.Enabled = False
            ' indirizzo_ip and porta_ip are cleared before being refilled from Txt_ip and
            ' txt_port.
            indirizzo_ip = ""
            porta_ip = 0
            ' Tcp/Ip settings groupbox
            indirizzo_ip = Txt_ip.Text.ToString

            ' Test indirizzo_ip via program
            Dim testValidIP As IPAddress = Nothing
            ' TryParse accepts only a literal IPv4 or IPv6 address, so a host name is rejected; on
            ' failure Txt_ip is cleared and Apri_porta re-enabled before leaving.
            If IPAddress.TryParse(indirizzo_ip, testValidIP) = True Then
                ' This is valid irectly from the Framework!
            Else

                If lingua_i = True Then
                    MsgBox("Indirizzo IP non corretto", MsgBoxStyle.Critical)
                ElseIf lingua_e = True Then
                    MsgBox("IP address not correct", MsgBoxStyle.Critical)
                ElseIf lingua_f = True Then
                    MsgBox("Adresse IP incorrecte", MsgBoxStyle.Critical)
                End If


                ' Reset
                Txt_ip.Text = ""
                Apri_porta.Enabled = True
                Exit Sub
            End If
            ' Val on the port text: "502" gives 502, and text with no leading digits gives 0.
            porta_ip = Val(txt_port.Text.ToString)

            ' start TCP/IP client

            Try
                ' A new TcpClient is created on every open and replaces any earlier one held in
                ' tcpClient.
                tcpClient = New System.Net.Sockets.TcpClient
                ' BeginConnect runs asynchronously with no callback. Connected is checked after
                ' delay(150) and, if not yet set, after waiting up to the time_com time-out for
                ' the attempt to finish.
                Dim attesa As IAsyncResult = tcpClient.Client.BeginConnect(indirizzo_ip, porta_ip, Nothing, Me)

                'Wait Connection
                delay(150)
                ' Example: with time_com at 1000, an attempt still pending after the 150 ms delay
                ' is waited on for up to 1000 ms more, so about 1.15 s at most before Connected is
                ' read again.
                If Not tcpClient.Client.Connected Then attesa.AsyncWaitHandle.WaitOne(CInt(Val(time_com.Text)))

                ' if the pc is already connected to the server 
                If tcpClient.Client.Connected Then
                    staus_porta.BackColor = Color.LawnGreen

                    If lingua_i = True Then
                        Lb_status.Text = "Socket Aperto"
                    ElseIf lingua_e = True Then
                        Lb_status.Text = "Socket Open"
                    ElseIf lingua_f = True Then
                        Lb_status.Text = "Socket Ouverte"
                    End If

                Else
                    'close and unable tcp/ip form 
                    ' Pause to new connection try
                    delay(Val(time_com.Text))
                    staus_porta.BackColor = Color.Gray
                    tcpClient.Client.Close()

                    If lingua_i = True Then
                        Lb_status.Text = "Socket Chiuso"
                        MsgBox("Errore: Socket in uso; chiudere e riprovare", MsgBoxStyle.Exclamation)
                    ElseIf lingua_e = True Then
                        Lb_status.Text = "Socket Closed"
                        MsgBox("Error: Socket is already opened; close it and retry", MsgBoxStyle.Exclamation)
                    ElseIf lingua_f = True Then
                        Lb_status.Text = "Socket Fermée"
                        MsgBox("Erreur: le Socket est déjà ouvert; fermez-le et réessayezy", MsgBoxStyle.Exclamation)
                    End If

                    ' Buttons return to the closed state so a new attempt can be made without
                    ' Chiudi_com.
                    Apri_porta.Enabled = True
                    Chiudi_com.Enabled = False
                End If

            Catch se As Exception
                ' Any exception from creating or connecting ends here; the buttons stay as set
                ' above, Chiudi_com enabled and Apri_porta disabled.
                MsgBox(se.Message, MsgBoxStyle.Critical)
                tcpClient.Client.Close()
            End Try
        End If


        ' Settings are locked only when the chosen transport really ended up open or connected;
        ' the Nothing checks keep the TCP test from touching a client or socket that does not
        ' exist.
        If (abilita_tcp = False AndAlso SerialPort1.IsOpen) OrElse (abilita_tcp = True AndAlso tcpClient IsNot Nothing AndAlso tcpClient.Client IsNot Nothing AndAlso tcpClient.Client.Connected) Then
            time_com.Enabled = False
            delay_poll.Enabled = False
            vel_porta.Enabled = False
            tipo_modbus.Enabled = False
            data_bit.Enabled = False
            stop_porta.Enabled = False
            parita.Enabled = False
            porta.Enabled = False
            refresh_porta.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Also called by Apri_porta_Click, with Me and an empty argument, when SerialPort1.Open
    ''' throws, to put the form back into the closed state.
    ''' </summary>
    Private Sub Chiudi_com_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chiudi_com.Click

        Apri_porta.Enabled = True
        If abilita_tcp = False Then
            'Close the com port
            Try
                ' Errors from Close are ignored, so the serial branch always goes on to set the
                ' status text.
                SerialPort1.Close()
            Catch ex As Exception

            End Try
            If lingua_i = True Then
                Lb_status.Text = "Porta Chiusa"
            ElseIf lingua_e = True Then
                Lb_status.Text = "Port Closed"
            ElseIf lingua_f = True Then
                Lb_status.Text = "Port Fermée"
            End If
            refresh_porta.Enabled = True
        Else
            'Close the tcp socket
            tcpClient.Client.Close()

            If lingua_i = True Then
                Lb_status.Text = "Socket Chiuso"
            ElseIf lingua_e = True Then
                Lb_status.Text = "Socket Closed"
            ElseIf lingua_f = True Then
                Lb_status.Text = "Socket Fermée"
            End If
        End If

        ' Gray is the closed marker, so cambia_lingua now reads the status as closed.
        staus_porta.BackColor = Color.Gray

        ' Every setting locked by Apri_porta_Click is unlocked again here, whichever transport was
        ' used.
        time_com.Enabled = True
        delay_poll.Enabled = True
        vel_porta.Enabled = True
        tipo_modbus.Enabled = True
        data_bit.Enabled = True
        stop_porta.Enabled = True
        parita.Enabled = True
        porta.Enabled = True
        refresh_porta.Enabled = True

    End Sub

    'Apertura form Dipswitch
    Private Sub DipswitchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DipswitchToolStripMenuItem.Click
        ' Like the other tool windows, switch is shown owned by Form1 and only when not already
        ' visible; ricarica_form may hide it again.
        If switch.Visible = False Then switch.Show(Me)

    End Sub

    'Chiudi l'applicazione
    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancelling here means Me.Close() never closes this form by itself. Shutdown is handed to
        ' Introduzione.Close(), and ExitToolStripMenuItem_Click relies on this. The forms Form1 owns
        ' are closed first, so none is left for the finalizer at exit.
        e.Cancel = True
        ' OwnedForms returns an array, so closing a form inside the loop does not change the
        ' collection being walked.
        For Each f As Form In Me.OwnedForms
            f.Close()
        Next
        Introduzione.Close()
    End Sub

    'Modalità modbus rtu or ascii mode
    Private Sub tipo_modbus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tipo_modbus.SelectedIndexChanged
        ' Index 0 rebuilds the lists for RTU: four parities starting with None and only 8 data
        ' bits; index 1 does the same for ASCII, starting with Mark and only 7 data bits. Each
        ' rebuild drops the user's previous choices and selects index 0 again.
        If tipo_modbus.SelectedIndex = 0 Then
            comando.rtu = True
            comando.asci = False
            parita.Items.Clear()
            parita.Items.Add("None")
            parita.Items.Add("Odd")
            parita.Items.Add("Even")
            parita.Items.Add("Space")
            parita.SelectedIndex = 0
            data_bit.Items.Clear()
            data_bit.Items.Add("8")
            data_bit.SelectedIndex = 0
        End If
        If tipo_modbus.SelectedIndex = 1 Then
            comando.rtu = False
            comando.asci = True
            parita.Items.Clear()
            parita.Items.Add("Mark")
            parita.Items.Add("Odd")
            parita.Items.Add("Even")
            parita.Items.Add("Space")
            parita.SelectedIndex = 0
            data_bit.Items.Clear()
            data_bit.Items.Add("7")
            data_bit.SelectedIndex = 0
        End If
    End Sub

    'Select one Com port or Tcp/ip Port
    Private Sub porta_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles porta.SelectedIndexChanged
        ' Compares the selected item with "TCP-IP"; any other item, a serial port name included,
        ' selects the serial path.
        If porta.SelectedItem = "TCP-IP" Then
            Label13.Visible = True
            Text_num_mess_tcp.Visible = True

            ' Only one of the two settings group boxes is visible at a time, the one for the
            ' chosen transport.
            GroupBox2.Visible = True
            GroupBox1.Visible = False
            If lingua_i = True Then
                Apri_porta.Text = "Apri Socket"
                Chiudi_com.Text = "Chiudi Socket"
                Label1.Text = "Stato Socket"
                Label10.Text = "Time-out(ms)"
            ElseIf lingua_e = True Then
                Apri_porta.Text = "Open Socket"
                Chiudi_com.Text = "Close Socket"
                Label1.Text = "Socket Status"
                Label10.Text = "Time-out(ms)"

            ElseIf lingua_f = True Then
                Apri_porta.Text = "Ouvrir Socket"
                Chiudi_com.Text = "Fermer Socket"
                Label1.Text = "État Socket"
                Label10.Text = "Time-out(ms)"

            End If

            ' abilita_tcp is the switch every other method here tests to choose between serial and
            ' socket.
            abilita_tcp = True
        Else
            If lingua_i = True Then
                Apri_porta.Text = "Apri Com"
                Chiudi_com.Text = "Chiudi Com"
                Label1.Text = "Stato Porta"
                Label10.Text = "Time-out porta(ms)"
            ElseIf lingua_e = True Then
                Apri_porta.Text = "Open Com"
                Chiudi_com.Text = "Close Com"
                Label1.Text = "Port Status"
                Label10.Text = "Port Time-out(ms)"
            ElseIf lingua_f = True Then
                Apri_porta.Text = "Ouvrir Port"
                Chiudi_com.Text = "Fermer Port"
                Label1.Text = "État Port"

                Label10.Text = "Time-out(ms)"
            End If

            Label13.Visible = False
            Text_num_mess_tcp.Visible = False
            GroupBox2.Visible = False
            GroupBox1.Visible = True
            abilita_tcp = False
        End If


    End Sub
    'Tasto x refresh Buttons Com port list
    Private Sub refresh_porta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refresh_porta.Click
        ' The list is emptied before trova_porta runs, so the old entries and the old selection
        ' are gone.
        porta.Items.Clear()
        trova_porta()

    End Sub
    'Azzera contatore errori
    Private Sub Reset_error_counter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reset_error_counter.Click
        ' The counter and its text box are reset together, so Text_num_err_tcp shows "0".
        numero_errori_tcp = 0.0
        Text_num_err_tcp.Text = numero_errori_tcp.ToString
    End Sub
    'Introduction form language
    Private Sub LanguageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LanguageToolStripMenuItem.Click
        ' Form1 is only hidden, so an open port or socket and all settings stay as they were while
        ' Introduzione is shown.
        If Introduzione.Visible = False Then
            Introduzione.Show()
            Me.Visible = False

        End If


    End Sub
End Class
