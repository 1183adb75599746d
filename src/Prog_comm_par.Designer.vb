<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Prog_comm_par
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Prog_comm_par))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmb_baud = New System.Windows.Forms.ComboBox()
        Me.cmb_par = New System.Windows.Forms.ComboBox()
        Me.cmb_nbit = New System.Windows.Forms.ComboBox()
        Me.cmb_modo = New System.Windows.Forms.ComboBox()
        Me.txt_add = New System.Windows.Forms.TextBox()
        Me.b_edit = New System.Windows.Forms.Button()
        Me.cmb_stop = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.b_read = New System.Windows.Forms.Button()
        Me.cmb_analog = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(55, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Indirizzo"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(55, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Baud Rate"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(55, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Parità"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(55, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "N°Bit"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(55, 162)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Modalità"
        '
        'cmb_baud
        '
        Me.cmb_baud.FormattingEnabled = True
        Me.cmb_baud.Location = New System.Drawing.Point(119, 54)
        Me.cmb_baud.Name = "cmb_baud"
        Me.cmb_baud.Size = New System.Drawing.Size(79, 21)
        Me.cmb_baud.TabIndex = 5
        '
        'cmb_par
        '
        Me.cmb_par.FormattingEnabled = True
        Me.cmb_par.Location = New System.Drawing.Point(119, 80)
        Me.cmb_par.Name = "cmb_par"
        Me.cmb_par.Size = New System.Drawing.Size(110, 21)
        Me.cmb_par.TabIndex = 6
        '
        'cmb_nbit
        '
        Me.cmb_nbit.FormattingEnabled = True
        Me.cmb_nbit.Location = New System.Drawing.Point(119, 106)
        Me.cmb_nbit.Name = "cmb_nbit"
        Me.cmb_nbit.Size = New System.Drawing.Size(32, 21)
        Me.cmb_nbit.TabIndex = 7
        '
        'cmb_modo
        '
        Me.cmb_modo.FormattingEnabled = True
        Me.cmb_modo.Location = New System.Drawing.Point(119, 158)
        Me.cmb_modo.Name = "cmb_modo"
        Me.cmb_modo.Size = New System.Drawing.Size(61, 21)
        Me.cmb_modo.TabIndex = 8
        '
        'txt_add
        '
        Me.txt_add.Location = New System.Drawing.Point(119, 29)
        Me.txt_add.Name = "txt_add"
        Me.txt_add.Size = New System.Drawing.Size(32, 20)
        Me.txt_add.TabIndex = 9
        '
        'b_edit
        '
        Me.b_edit.Location = New System.Drawing.Point(76, 228)
        Me.b_edit.Name = "b_edit"
        Me.b_edit.Size = New System.Drawing.Size(75, 23)
        Me.b_edit.TabIndex = 10
        Me.b_edit.Text = "Scrivi dati"
        Me.b_edit.UseVisualStyleBackColor = True
        '
        'cmb_stop
        '
        Me.cmb_stop.FormattingEnabled = True
        Me.cmb_stop.Location = New System.Drawing.Point(119, 132)
        Me.cmb_stop.Name = "cmb_stop"
        Me.cmb_stop.Size = New System.Drawing.Size(32, 21)
        Me.cmb_stop.TabIndex = 12
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(55, 136)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Stop"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 264)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Label7"
        '
        'b_read
        '
        Me.b_read.Location = New System.Drawing.Point(167, 228)
        Me.b_read.Name = "b_read"
        Me.b_read.Size = New System.Drawing.Size(75, 23)
        Me.b_read.TabIndex = 14
        Me.b_read.Text = "Leggi dati"
        Me.b_read.UseVisualStyleBackColor = True
        '
        'cmb_analog
        '
        Me.cmb_analog.FormattingEnabled = True
        Me.cmb_analog.Location = New System.Drawing.Point(119, 184)
        Me.cmb_analog.Name = "cmb_analog"
        Me.cmb_analog.Size = New System.Drawing.Size(79, 21)
        Me.cmb_analog.TabIndex = 16
        Me.cmb_analog.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(55, 188)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(31, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Input"
        Me.Label8.Visible = False
        '
        'Prog_comm_par
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(285, 344)
        Me.Controls.Add(Me.cmb_analog)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.b_read)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cmb_stop)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.b_edit)
        Me.Controls.Add(Me.txt_add)
        Me.Controls.Add(Me.cmb_modo)
        Me.Controls.Add(Me.cmb_nbit)
        Me.Controls.Add(Me.cmb_par)
        Me.Controls.Add(Me.cmb_baud)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Prog_comm_par"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Parametri finali"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmb_baud As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_par As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_nbit As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_modo As System.Windows.Forms.ComboBox
    Friend WithEvents txt_add As System.Windows.Forms.TextBox
    Friend WithEvents b_edit As System.Windows.Forms.Button
    Friend WithEvents cmb_stop As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents b_read As System.Windows.Forms.Button
    Friend WithEvents cmb_analog As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
