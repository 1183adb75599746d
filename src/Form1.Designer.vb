<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LanguageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CommunicationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModelloToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT3000ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT3011ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT3012ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT3014ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT3015IToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT3015VToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT3016ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT3017IToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT3017VToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT3018ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT3019ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT3022ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT3024ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT3024ISOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT3025ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT3028ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT3116ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT3130ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT3138ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT3140ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT3148ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT3188ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT3016PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT3018PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT3015PIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT3015PVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT3017PIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT3017PVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT3010ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT3148GALVANOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT10000ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT10014ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT10015ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT10016ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT10017IToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT10017VToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT10018ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT10019ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT10130ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT10148ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT10188ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT10024ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SERIEDAT1400ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT1485ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SERIEDAT2000ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT2014ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT2015ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DAT2016ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WizardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DipswitchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.porta = New System.Windows.Forms.ComboBox()
        Me.staus_porta = New System.Windows.Forms.RadioButton()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Apri_porta = New System.Windows.Forms.Button()
        Me.Chiudi_com = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Txt_query = New System.Windows.Forms.TextBox()
        Me.Txt_response = New System.Windows.Forms.TextBox()
        Me.Lb_status = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tipo_modbus = New System.Windows.Forms.ComboBox()
        Me.data_bit = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.stop_porta = New System.Windows.Forms.ComboBox()
        Me.parita = New System.Windows.Forms.ComboBox()
        Me.vel_porta = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.time_com = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txt_sock_time = New System.Windows.Forms.TextBox()
        Me.txt_port = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Txt_ip = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.refresh_porta = New System.Windows.Forms.Button()
        Me.delay_poll = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Text_num_mess_tcp = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txt_tempo_mess = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Text_num_err_tcp = New System.Windows.Forms.TextBox()
        Me.Reset_error_counter = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.SettingsToolStripMenuItem, Me.ModelloToolStripMenuItem, Me.WizardToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(679, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LanguageToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'LanguageToolStripMenuItem
        '
        Me.LanguageToolStripMenuItem.Name = "LanguageToolStripMenuItem"
        Me.LanguageToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.LanguageToolStripMenuItem.Text = "Language"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CommunicationToolStripMenuItem})
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'CommunicationToolStripMenuItem
        '
        Me.CommunicationToolStripMenuItem.Name = "CommunicationToolStripMenuItem"
        Me.CommunicationToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.CommunicationToolStripMenuItem.Text = "Modbus Terminal"
        '
        'ModelloToolStripMenuItem
        '
        Me.ModelloToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DAT3000ToolStripMenuItem, Me.DAT10000ToolStripMenuItem, Me.SERIEDAT1400ToolStripMenuItem, Me.SERIEDAT2000ToolStripMenuItem})
        Me.ModelloToolStripMenuItem.Name = "ModelloToolStripMenuItem"
        Me.ModelloToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.ModelloToolStripMenuItem.Text = "Model"
        '
        'DAT3000ToolStripMenuItem
        '
        Me.DAT3000ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DAT3011ToolStripMenuItem, Me.DAT3012ToolStripMenuItem, Me.DAT3014ToolStripMenuItem, Me.DAT3015IToolStripMenuItem, Me.DAT3015VToolStripMenuItem, Me.DAT3016ToolStripMenuItem, Me.DAT3017IToolStripMenuItem, Me.DAT3017VToolStripMenuItem, Me.DAT3018ToolStripMenuItem, Me.DAT3019ToolStripMenuItem, Me.DAT3022ToolStripMenuItem, Me.DAT3024ToolStripMenuItem, Me.DAT3024ISOToolStripMenuItem, Me.DAT3025ToolStripMenuItem, Me.DAT3028ToolStripMenuItem, Me.DAT3116ToolStripMenuItem, Me.DAT3130ToolStripMenuItem, Me.DAT3138ToolStripMenuItem, Me.DAT3140ToolStripMenuItem, Me.DAT3148ToolStripMenuItem, Me.DAT3188ToolStripMenuItem, Me.DAT3016PToolStripMenuItem, Me.DAT3018PToolStripMenuItem, Me.DAT3015PIToolStripMenuItem, Me.DAT3015PVToolStripMenuItem, Me.DAT3017PIToolStripMenuItem, Me.DAT3017PVToolStripMenuItem, Me.DAT3010ToolStripMenuItem, Me.DAT3148GALVANOToolStripMenuItem})
        Me.DAT3000ToolStripMenuItem.Name = "DAT3000ToolStripMenuItem"
        Me.DAT3000ToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.DAT3000ToolStripMenuItem.Text = "SERIE DAT3000"
        '
        'DAT3011ToolStripMenuItem
        '
        Me.DAT3011ToolStripMenuItem.Name = "DAT3011ToolStripMenuItem"
        Me.DAT3011ToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.DAT3011ToolStripMenuItem.Text = "DAT3011"
        '
        'DAT3012ToolStripMenuItem
        '
        Me.DAT3012ToolStripMenuItem.Name = "DAT3012ToolStripMenuItem"
        Me.DAT3012ToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.DAT3012ToolStripMenuItem.Text = "DAT3012"
        '
        'DAT3014ToolStripMenuItem
        '
        Me.DAT3014ToolStripMenuItem.Name = "DAT3014ToolStripMenuItem"
        Me.DAT3014ToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.DAT3014ToolStripMenuItem.Text = "DAT3014"
        '
        'DAT3015IToolStripMenuItem
        '
        Me.DAT3015IToolStripMenuItem.Name = "DAT3015IToolStripMenuItem"
        Me.DAT3015IToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.DAT3015IToolStripMenuItem.Text = "DAT3015-I"
        '
        'DAT3015VToolStripMenuItem
        '
        Me.DAT3015VToolStripMenuItem.Name = "DAT3015VToolStripMenuItem"
        Me.DAT3015VToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.DAT3015VToolStripMenuItem.Text = "DAT3015-V"
        '
        'DAT3016ToolStripMenuItem
        '
        Me.DAT3016ToolStripMenuItem.Name = "DAT3016ToolStripMenuItem"
        Me.DAT3016ToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.DAT3016ToolStripMenuItem.Text = "DAT3016"
        '
        'DAT3017IToolStripMenuItem
        '
        Me.DAT3017IToolStripMenuItem.Name = "DAT3017IToolStripMenuItem"
        Me.DAT3017IToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.DAT3017IToolStripMenuItem.Text = "DAT3017-I"
        '
        'DAT3017VToolStripMenuItem
        '
        Me.DAT3017VToolStripMenuItem.Name = "DAT3017VToolStripMenuItem"
        Me.DAT3017VToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.DAT3017VToolStripMenuItem.Text = "DAT3017-V"
        '
        'DAT3018ToolStripMenuItem
        '
        Me.DAT3018ToolStripMenuItem.Name = "DAT3018ToolStripMenuItem"
        Me.DAT3018ToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.DAT3018ToolStripMenuItem.Text = "DAT3018"
        '
        'DAT3019ToolStripMenuItem
        '
        Me.DAT3019ToolStripMenuItem.Name = "DAT3019ToolStripMenuItem"
        Me.DAT3019ToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.DAT3019ToolStripMenuItem.Text = "DAT3019"
        '
        'DAT3022ToolStripMenuItem
        '
        Me.DAT3022ToolStripMenuItem.Name = "DAT3022ToolStripMenuItem"
        Me.DAT3022ToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.DAT3022ToolStripMenuItem.Text = "DAT3022"
        '
        'DAT3024ToolStripMenuItem
        '
        Me.DAT3024ToolStripMenuItem.Name = "DAT3024ToolStripMenuItem"
        Me.DAT3024ToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.DAT3024ToolStripMenuItem.Text = "DAT3024"
        '
        'DAT3024ISOToolStripMenuItem
        '
        Me.DAT3024ISOToolStripMenuItem.Name = "DAT3024ISOToolStripMenuItem"
        Me.DAT3024ISOToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.DAT3024ISOToolStripMenuItem.Text = "DAT3024ISO"
        '
        'DAT3025ToolStripMenuItem
        '
        Me.DAT3025ToolStripMenuItem.Name = "DAT3025ToolStripMenuItem"
        Me.DAT3025ToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.DAT3025ToolStripMenuItem.Text = "DAT3025"
        '
        'DAT3028ToolStripMenuItem
        '
        Me.DAT3028ToolStripMenuItem.Name = "DAT3028ToolStripMenuItem"
        Me.DAT3028ToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.DAT3028ToolStripMenuItem.Text = "DAT3028"
        '
        'DAT3116ToolStripMenuItem
        '
        Me.DAT3116ToolStripMenuItem.Name = "DAT3116ToolStripMenuItem"
        Me.DAT3116ToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.DAT3116ToolStripMenuItem.Text = "DAT3116"
        '
        'DAT3130ToolStripMenuItem
        '
        Me.DAT3130ToolStripMenuItem.Name = "DAT3130ToolStripMenuItem"
        Me.DAT3130ToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.DAT3130ToolStripMenuItem.Text = "DAT3130"
        '
        'DAT3138ToolStripMenuItem
        '
        Me.DAT3138ToolStripMenuItem.Name = "DAT3138ToolStripMenuItem"
        Me.DAT3138ToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.DAT3138ToolStripMenuItem.Text = "DAT3138"
        '
        'DAT3140ToolStripMenuItem
        '
        Me.DAT3140ToolStripMenuItem.Name = "DAT3140ToolStripMenuItem"
        Me.DAT3140ToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.DAT3140ToolStripMenuItem.Text = "DAT3140"
        '
        'DAT3148ToolStripMenuItem
        '
        Me.DAT3148ToolStripMenuItem.Name = "DAT3148ToolStripMenuItem"
        Me.DAT3148ToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.DAT3148ToolStripMenuItem.Text = "DAT3148"
        '
        'DAT3188ToolStripMenuItem
        '
        Me.DAT3188ToolStripMenuItem.Name = "DAT3188ToolStripMenuItem"
        Me.DAT3188ToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.DAT3188ToolStripMenuItem.Text = "DAT3188"
        '
        'DAT3016PToolStripMenuItem
        '
        Me.DAT3016PToolStripMenuItem.Name = "DAT3016PToolStripMenuItem"
        Me.DAT3016PToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.DAT3016PToolStripMenuItem.Text = "DAT3016-P"
        '
        'DAT3018PToolStripMenuItem
        '
        Me.DAT3018PToolStripMenuItem.Name = "DAT3018PToolStripMenuItem"
        Me.DAT3018PToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.DAT3018PToolStripMenuItem.Text = "DAT3018-P"
        '
        'DAT3015PIToolStripMenuItem
        '
        Me.DAT3015PIToolStripMenuItem.Name = "DAT3015PIToolStripMenuItem"
        Me.DAT3015PIToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.DAT3015PIToolStripMenuItem.Text = "DAT3015P-I"
        '
        'DAT3015PVToolStripMenuItem
        '
        Me.DAT3015PVToolStripMenuItem.Name = "DAT3015PVToolStripMenuItem"
        Me.DAT3015PVToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.DAT3015PVToolStripMenuItem.Text = "DAT3015P-V"
        '
        'DAT3017PIToolStripMenuItem
        '
        Me.DAT3017PIToolStripMenuItem.Name = "DAT3017PIToolStripMenuItem"
        Me.DAT3017PIToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.DAT3017PIToolStripMenuItem.Text = "DAT3017P-I"
        '
        'DAT3017PVToolStripMenuItem
        '
        Me.DAT3017PVToolStripMenuItem.Name = "DAT3017PVToolStripMenuItem"
        Me.DAT3017PVToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.DAT3017PVToolStripMenuItem.Text = "DAT3017P-V"
        '
        'DAT3010ToolStripMenuItem
        '
        Me.DAT3010ToolStripMenuItem.Name = "DAT3010ToolStripMenuItem"
        Me.DAT3010ToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.DAT3010ToolStripMenuItem.Text = "DAT3010"
        '
        'DAT3148GALVANOToolStripMenuItem
        '
        Me.DAT3148GALVANOToolStripMenuItem.Name = "DAT3148GALVANOToolStripMenuItem"
        Me.DAT3148GALVANOToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.DAT3148GALVANOToolStripMenuItem.Text = "DAT3148GALVANO"
        '
        'DAT10000ToolStripMenuItem
        '
        Me.DAT10000ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DAT10014ToolStripMenuItem, Me.DAT10015ToolStripMenuItem, Me.DAT10016ToolStripMenuItem, Me.DAT10017IToolStripMenuItem, Me.DAT10017VToolStripMenuItem, Me.DAT10018ToolStripMenuItem, Me.DAT10019ToolStripMenuItem, Me.DAT10130ToolStripMenuItem, Me.DAT10148ToolStripMenuItem, Me.DAT10188ToolStripMenuItem, Me.DAT10024ToolStripMenuItem})
        Me.DAT10000ToolStripMenuItem.Name = "DAT10000ToolStripMenuItem"
        Me.DAT10000ToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.DAT10000ToolStripMenuItem.Text = "SERIE DAT10000"
        '
        'DAT10014ToolStripMenuItem
        '
        Me.DAT10014ToolStripMenuItem.Name = "DAT10014ToolStripMenuItem"
        Me.DAT10014ToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.DAT10014ToolStripMenuItem.Text = "DAT10014"
        '
        'DAT10015ToolStripMenuItem
        '
        Me.DAT10015ToolStripMenuItem.Name = "DAT10015ToolStripMenuItem"
        Me.DAT10015ToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.DAT10015ToolStripMenuItem.Text = "DAT10015"
        '
        'DAT10016ToolStripMenuItem
        '
        Me.DAT10016ToolStripMenuItem.Name = "DAT10016ToolStripMenuItem"
        Me.DAT10016ToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.DAT10016ToolStripMenuItem.Text = "DAT10016"
        '
        'DAT10017IToolStripMenuItem
        '
        Me.DAT10017IToolStripMenuItem.Name = "DAT10017IToolStripMenuItem"
        Me.DAT10017IToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.DAT10017IToolStripMenuItem.Text = "DAT10017-I"
        '
        'DAT10017VToolStripMenuItem
        '
        Me.DAT10017VToolStripMenuItem.Name = "DAT10017VToolStripMenuItem"
        Me.DAT10017VToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.DAT10017VToolStripMenuItem.Text = "DAT10017-V"
        '
        'DAT10018ToolStripMenuItem
        '
        Me.DAT10018ToolStripMenuItem.Name = "DAT10018ToolStripMenuItem"
        Me.DAT10018ToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.DAT10018ToolStripMenuItem.Text = "DAT10018"
        '
        'DAT10019ToolStripMenuItem
        '
        Me.DAT10019ToolStripMenuItem.Name = "DAT10019ToolStripMenuItem"
        Me.DAT10019ToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.DAT10019ToolStripMenuItem.Text = "DAT10019"
        '
        'DAT10130ToolStripMenuItem
        '
        Me.DAT10130ToolStripMenuItem.Name = "DAT10130ToolStripMenuItem"
        Me.DAT10130ToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.DAT10130ToolStripMenuItem.Text = "DAT10130"
        '
        'DAT10148ToolStripMenuItem
        '
        Me.DAT10148ToolStripMenuItem.Name = "DAT10148ToolStripMenuItem"
        Me.DAT10148ToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.DAT10148ToolStripMenuItem.Text = "DAT10148"
        '
        'DAT10188ToolStripMenuItem
        '
        Me.DAT10188ToolStripMenuItem.Name = "DAT10188ToolStripMenuItem"
        Me.DAT10188ToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.DAT10188ToolStripMenuItem.Text = "DAT10188"
        '
        'DAT10024ToolStripMenuItem
        '
        Me.DAT10024ToolStripMenuItem.Name = "DAT10024ToolStripMenuItem"
        Me.DAT10024ToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.DAT10024ToolStripMenuItem.Text = "DAT10024"
        '
        'SERIEDAT1400ToolStripMenuItem
        '
        Me.SERIEDAT1400ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DAT1485ToolStripMenuItem})
        Me.SERIEDAT1400ToolStripMenuItem.Name = "SERIEDAT1400ToolStripMenuItem"
        Me.SERIEDAT1400ToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.SERIEDAT1400ToolStripMenuItem.Text = "SERIE DAT1400"
        '
        'DAT1485ToolStripMenuItem
        '
        Me.DAT1485ToolStripMenuItem.Name = "DAT1485ToolStripMenuItem"
        Me.DAT1485ToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.DAT1485ToolStripMenuItem.Text = "DAT1485"
        '
        'SERIEDAT2000ToolStripMenuItem
        '
        Me.SERIEDAT2000ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DAT2014ToolStripMenuItem, Me.DAT2015ToolStripMenuItem, Me.DAT2016ToolStripMenuItem})
        Me.SERIEDAT2000ToolStripMenuItem.Name = "SERIEDAT2000ToolStripMenuItem"
        Me.SERIEDAT2000ToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.SERIEDAT2000ToolStripMenuItem.Text = "SERIE DAT2000"
        '
        'DAT2014ToolStripMenuItem
        '
        Me.DAT2014ToolStripMenuItem.Name = "DAT2014ToolStripMenuItem"
        Me.DAT2014ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.DAT2014ToolStripMenuItem.Text = "DAT2014"
        '
        'DAT2015ToolStripMenuItem
        '
        Me.DAT2015ToolStripMenuItem.Name = "DAT2015ToolStripMenuItem"
        Me.DAT2015ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.DAT2015ToolStripMenuItem.Text = "DAT2015"
        '
        'DAT2016ToolStripMenuItem
        '
        Me.DAT2016ToolStripMenuItem.Name = "DAT2016ToolStripMenuItem"
        Me.DAT2016ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.DAT2016ToolStripMenuItem.Text = "DAT2016"
        '
        'WizardToolStripMenuItem
        '
        Me.WizardToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DipswitchToolStripMenuItem})
        Me.WizardToolStripMenuItem.Name = "WizardToolStripMenuItem"
        Me.WizardToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.WizardToolStripMenuItem.Text = "Wizard"
        '
        'DipswitchToolStripMenuItem
        '
        Me.DipswitchToolStripMenuItem.Name = "DipswitchToolStripMenuItem"
        Me.DipswitchToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.DipswitchToolStripMenuItem.Text = "Dip-switch"
        '
        'porta
        '
        Me.porta.FormattingEnabled = True
        Me.porta.Location = New System.Drawing.Point(12, 92)
        Me.porta.Name = "porta"
        Me.porta.Size = New System.Drawing.Size(94, 21)
        Me.porta.TabIndex = 1
        '
        'staus_porta
        '
        Me.staus_porta.Appearance = System.Windows.Forms.Appearance.Button
        Me.staus_porta.BackColor = System.Drawing.SystemColors.Window
        Me.staus_porta.ForeColor = System.Drawing.SystemColors.Window
        Me.staus_porta.Location = New System.Drawing.Point(511, 90)
        Me.staus_porta.Margin = New System.Windows.Forms.Padding(0)
        Me.staus_porta.Name = "staus_porta"
        Me.staus_porta.Size = New System.Drawing.Size(29, 23)
        Me.staus_porta.TabIndex = 7
        Me.staus_porta.UseVisualStyleBackColor = False
        '
        'SerialPort1
        '
        Me.SerialPort1.ReadTimeout = 10000
        Me.SerialPort1.WriteTimeout = 10000
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(415, 95)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Port status"
        '
        'Apri_porta
        '
        Me.Apri_porta.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Apri_porta.Location = New System.Drawing.Point(307, 92)
        Me.Apri_porta.Name = "Apri_porta"
        Me.Apri_porta.Size = New System.Drawing.Size(95, 23)
        Me.Apri_porta.TabIndex = 11
        Me.Apri_porta.Text = "Open Com"
        Me.Apri_porta.UseVisualStyleBackColor = False
        '
        'Chiudi_com
        '
        Me.Chiudi_com.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Chiudi_com.Location = New System.Drawing.Point(307, 125)
        Me.Chiudi_com.Name = "Chiudi_com"
        Me.Chiudi_com.Size = New System.Drawing.Size(95, 23)
        Me.Chiudi_com.TabIndex = 12
        Me.Chiudi_com.Text = "Close Com"
        Me.Chiudi_com.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 14)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "COM Port"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(27, 461)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 13)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "Query"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(27, 598)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(63, 13)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Response"
        '
        'Txt_query
        '
        Me.Txt_query.Location = New System.Drawing.Point(30, 479)
        Me.Txt_query.Multiline = True
        Me.Txt_query.Name = "Txt_query"
        Me.Txt_query.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Txt_query.Size = New System.Drawing.Size(397, 116)
        Me.Txt_query.TabIndex = 22
        '
        'Txt_response
        '
        Me.Txt_response.Location = New System.Drawing.Point(30, 616)
        Me.Txt_response.Multiline = True
        Me.Txt_response.Name = "Txt_response"
        Me.Txt_response.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Txt_response.Size = New System.Drawing.Size(397, 116)
        Me.Txt_response.TabIndex = 23
        '
        'Lb_status
        '
        Me.Lb_status.AutoSize = True
        Me.Lb_status.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_status.Location = New System.Drawing.Point(543, 95)
        Me.Lb_status.Name = "Lb_status"
        Me.Lb_status.Size = New System.Drawing.Size(68, 13)
        Me.Lb_status.TabIndex = 24
        Me.Lb_status.Text = "Port status"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.tipo_modbus)
        Me.GroupBox1.Controls.Add(Me.data_bit)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.stop_porta)
        Me.GroupBox1.Controls.Add(Me.parita)
        Me.GroupBox1.Controls.Add(Me.vel_porta)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 163)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(158, 278)
        Me.GroupBox1.TabIndex = 25
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Com port settings"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 80)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 13)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "Mode"
        '
        'tipo_modbus
        '
        Me.tipo_modbus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tipo_modbus.FormattingEnabled = True
        Me.tipo_modbus.Location = New System.Drawing.Point(18, 96)
        Me.tipo_modbus.Name = "tipo_modbus"
        Me.tipo_modbus.Size = New System.Drawing.Size(76, 21)
        Me.tipo_modbus.TabIndex = 30
        '
        'data_bit
        '
        Me.data_bit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.data_bit.FormattingEnabled = True
        Me.data_bit.Location = New System.Drawing.Point(18, 148)
        Me.data_bit.Name = "data_bit"
        Me.data_bit.Size = New System.Drawing.Size(76, 21)
        Me.data_bit.TabIndex = 29
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(15, 182)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 13)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "Stop bit"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 132)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 13)
        Me.Label5.TabIndex = 26
        Me.Label5.Text = "Data bit"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 234)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "Parity"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "Baud rate"
        '
        'stop_porta
        '
        Me.stop_porta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stop_porta.FormattingEnabled = True
        Me.stop_porta.Location = New System.Drawing.Point(18, 198)
        Me.stop_porta.Name = "stop_porta"
        Me.stop_porta.Size = New System.Drawing.Size(76, 21)
        Me.stop_porta.TabIndex = 23
        '
        'parita
        '
        Me.parita.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.parita.FormattingEnabled = True
        Me.parita.Location = New System.Drawing.Point(18, 250)
        Me.parita.Name = "parita"
        Me.parita.Size = New System.Drawing.Size(76, 21)
        Me.parita.TabIndex = 22
        '
        'vel_porta
        '
        Me.vel_porta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vel_porta.FormattingEnabled = True
        Me.vel_porta.Location = New System.Drawing.Point(18, 48)
        Me.vel_porta.Name = "vel_porta"
        Me.vel_porta.Size = New System.Drawing.Size(76, 21)
        Me.vel_porta.TabIndex = 20
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(415, 130)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(97, 13)
        Me.Label10.TabIndex = 26
        Me.Label10.Text = "Time-out porta (ms)"
        '
        'time_com
        '
        Me.time_com.Location = New System.Drawing.Point(511, 126)
        Me.time_com.Name = "time_com"
        Me.time_com.Size = New System.Drawing.Size(65, 20)
        Me.time_com.TabIndex = 27
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txt_sock_time)
        Me.GroupBox2.Controls.Add(Me.txt_port)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Txt_ip)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(176, 163)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(158, 169)
        Me.GroupBox2.TabIndex = 28
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "TCP-IP settings"
        '
        'txt_sock_time
        '
        Me.txt_sock_time.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_sock_time.Location = New System.Drawing.Point(18, 143)
        Me.txt_sock_time.Name = "txt_sock_time"
        Me.txt_sock_time.Size = New System.Drawing.Size(56, 20)
        Me.txt_sock_time.TabIndex = 38
        Me.txt_sock_time.Text = "600"
        Me.txt_sock_time.Visible = False
        '
        'txt_port
        '
        Me.txt_port.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_port.Location = New System.Drawing.Point(18, 97)
        Me.txt_port.Name = "txt_port"
        Me.txt_port.Size = New System.Drawing.Size(56, 20)
        Me.txt_port.TabIndex = 33
        Me.txt_port.Text = "502"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(15, 127)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(114, 13)
        Me.Label16.TabIndex = 36
        Me.Label16.Text = "Socket Timeout (s)"
        Me.Label16.Visible = False
        '
        'Txt_ip
        '
        Me.Txt_ip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_ip.Location = New System.Drawing.Point(18, 54)
        Me.Txt_ip.Name = "Txt_ip"
        Me.Txt_ip.Size = New System.Drawing.Size(120, 20)
        Me.Txt_ip.TabIndex = 32
        Me.Txt_ip.Text = "192.168.1.100"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(15, 80)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(30, 13)
        Me.Label11.TabIndex = 31
        Me.Label11.Text = "Port"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(15, 32)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(109, 13)
        Me.Label15.TabIndex = 24
        Me.Label15.Text = "IP Server Address"
        '
        'refresh_porta
        '
        Me.refresh_porta.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.refresh_porta.Location = New System.Drawing.Point(122, 92)
        Me.refresh_porta.Name = "refresh_porta"
        Me.refresh_porta.Size = New System.Drawing.Size(158, 23)
        Me.refresh_porta.TabIndex = 29
        Me.refresh_porta.Text = "Refresh Com"
        Me.refresh_porta.UseVisualStyleBackColor = False
        '
        'delay_poll
        '
        Me.delay_poll.Location = New System.Drawing.Point(511, 159)
        Me.delay_poll.Name = "delay_poll"
        Me.delay_poll.Size = New System.Drawing.Size(65, 20)
        Me.delay_poll.TabIndex = 31
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(415, 163)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(90, 13)
        Me.Label12.TabIndex = 30
        Me.Label12.Text = "Polling Delay (ms)"
        '
        'Text_num_mess_tcp
        '
        Me.Text_num_mess_tcp.Location = New System.Drawing.Point(511, 217)
        Me.Text_num_mess_tcp.Name = "Text_num_mess_tcp"
        Me.Text_num_mess_tcp.Size = New System.Drawing.Size(65, 20)
        Me.Text_num_mess_tcp.TabIndex = 32
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(410, 220)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(95, 13)
        Me.Label13.TabIndex = 33
        Me.Label13.Text = "Numero mess TCP"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(410, 276)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 13)
        Me.Label14.TabIndex = 35
        Me.Label14.Text = "Mess Time (ms)"
        '
        'txt_tempo_mess
        '
        Me.txt_tempo_mess.Location = New System.Drawing.Point(511, 273)
        Me.txt_tempo_mess.Name = "txt_tempo_mess"
        Me.txt_tempo_mess.Size = New System.Drawing.Size(65, 20)
        Me.txt_tempo_mess.TabIndex = 34
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(410, 248)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(83, 13)
        Me.Label17.TabIndex = 37
        Me.Label17.Text = "Numero err TCP"
        '
        'Text_num_err_tcp
        '
        Me.Text_num_err_tcp.Location = New System.Drawing.Point(511, 245)
        Me.Text_num_err_tcp.Name = "Text_num_err_tcp"
        Me.Text_num_err_tcp.Size = New System.Drawing.Size(65, 20)
        Me.Text_num_err_tcp.TabIndex = 36
        Me.Text_num_err_tcp.Text = "0"
        '
        'Reset_error_counter
        '
        Me.Reset_error_counter.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Reset_error_counter.Location = New System.Drawing.Point(582, 243)
        Me.Reset_error_counter.Name = "Reset_error_counter"
        Me.Reset_error_counter.Size = New System.Drawing.Size(85, 23)
        Me.Reset_error_counter.TabIndex = 38
        Me.Reset_error_counter.Text = "Reset error"
        Me.Reset_error_counter.UseVisualStyleBackColor = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(486, 42)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(45, 13)
        Me.Label18.TabIndex = 39
        Me.Label18.Text = "Label18"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(679, 744)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Reset_error_counter)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Text_num_err_tcp)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txt_tempo_mess)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Text_num_mess_tcp)
        Me.Controls.Add(Me.delay_poll)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.refresh_porta)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.time_com)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Lb_status)
        Me.Controls.Add(Me.Txt_response)
        Me.Controls.Add(Me.Txt_query)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Chiudi_com)
        Me.Controls.Add(Me.Apri_porta)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.staus_porta)
        Me.Controls.Add(Me.porta)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Form1"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LanguageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommunicationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModelloToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT3000ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT10000ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents porta As System.Windows.Forms.ComboBox
    Friend WithEvents staus_porta As System.Windows.Forms.RadioButton
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Apri_porta As System.Windows.Forms.Button
    Friend WithEvents Chiudi_com As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents WizardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DipswitchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Txt_query As System.Windows.Forms.TextBox
    Friend WithEvents Txt_response As System.Windows.Forms.TextBox
    Friend WithEvents Lb_status As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents data_bit As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents stop_porta As System.Windows.Forms.ComboBox
    Friend WithEvents parita As System.Windows.Forms.ComboBox
    Friend WithEvents vel_porta As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents time_com As System.Windows.Forms.TextBox
    Friend WithEvents DAT3011ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT3014ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT3015IToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT3015VToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT3016ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT3017IToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT3017VToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT3018ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT3019ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT3022ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT3024ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT3028ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT3130ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT3140ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT3148ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT3188ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT10014ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT10015ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT10016ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT10017IToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT10017VToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT10018ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT10019ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT10130ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT10148ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT10188ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tipo_modbus As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txt_port As System.Windows.Forms.TextBox
    Friend WithEvents Txt_ip As System.Windows.Forms.TextBox
    Friend WithEvents refresh_porta As System.Windows.Forms.Button
    Friend WithEvents delay_poll As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents DAT3024ISOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT10024ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT3016PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT3018PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Text_num_mess_tcp As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txt_tempo_mess As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txt_sock_time As System.Windows.Forms.TextBox
    Friend WithEvents DAT3015PIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT3015PVToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT3017PIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT3017PVToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT3012ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT3116ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT3138ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Text_num_err_tcp As System.Windows.Forms.TextBox
    Friend WithEvents Reset_error_counter As System.Windows.Forms.Button
    Friend WithEvents DAT3010ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SERIEDAT1400ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT1485ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents DAT3148GALVANOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DAT3025ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SERIEDAT2000ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DAT2014ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DAT2015ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DAT2016ToolStripMenuItem As ToolStripMenuItem
End Class
