<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class switch
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_add = New System.Windows.Forms.TextBox()
        Me.cmb_baud = New System.Windows.Forms.ComboBox()
        Me.cmb_nbit = New System.Windows.Forms.ComboBox()
        Me.cmb_par = New System.Windows.Forms.ComboBox()
        Me.cmb_modo = New System.Windows.Forms.ComboBox()
        Me.b_calcola = New System.Windows.Forms.Button()
        Me.lbl_n1 = New System.Windows.Forms.Label()
        Me.lbl_n2 = New System.Windows.Forms.Label()
        Me.lbl_n3 = New System.Windows.Forms.Label()
        Me.lbl_n4 = New System.Windows.Forms.Label()
        Me.lbl_n5 = New System.Windows.Forms.Label()
        Me.lbl_n6 = New System.Windows.Forms.Label()
        Me.lbl_n7 = New System.Windows.Forms.Label()
        Me.lbl_n8 = New System.Windows.Forms.Label()
        Me.lbl_riga_add = New System.Windows.Forms.Label()
        Me.lbl_riga_com = New System.Windows.Forms.Label()
        Me.sw_add_1 = New System.Windows.Forms.Label()
        Me.sw_add_2 = New System.Windows.Forms.Label()
        Me.sw_add_3 = New System.Windows.Forms.Label()
        Me.sw_add_4 = New System.Windows.Forms.Label()
        Me.sw_add_5 = New System.Windows.Forms.Label()
        Me.sw_add_6 = New System.Windows.Forms.Label()
        Me.sw_add_7 = New System.Windows.Forms.Label()
        Me.sw_add_8 = New System.Windows.Forms.Label()
        Me.sw_com_1 = New System.Windows.Forms.Label()
        Me.sw_com_2 = New System.Windows.Forms.Label()
        Me.sw_com_3 = New System.Windows.Forms.Label()
        Me.sw_com_4 = New System.Windows.Forms.Label()
        Me.sw_com_5 = New System.Windows.Forms.Label()
        Me.sw_com_6 = New System.Windows.Forms.Label()
        Me.sw_com_7 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Address"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Baud rate"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Data bits"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 99)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Parity"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 126)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Mode"
        '
        'txt_add
        '
        Me.txt_add.Location = New System.Drawing.Point(110, 15)
        Me.txt_add.Name = "txt_add"
        Me.txt_add.Size = New System.Drawing.Size(121, 20)
        Me.txt_add.TabIndex = 5
        Me.txt_add.Text = "1"
        '
        'cmb_baud
        '
        Me.cmb_baud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_baud.FormattingEnabled = True
        Me.cmb_baud.Location = New System.Drawing.Point(110, 42)
        Me.cmb_baud.Name = "cmb_baud"
        Me.cmb_baud.Size = New System.Drawing.Size(121, 21)
        Me.cmb_baud.TabIndex = 6
        '
        'cmb_nbit
        '
        Me.cmb_nbit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_nbit.FormattingEnabled = True
        Me.cmb_nbit.Location = New System.Drawing.Point(110, 69)
        Me.cmb_nbit.Name = "cmb_nbit"
        Me.cmb_nbit.Size = New System.Drawing.Size(121, 21)
        Me.cmb_nbit.TabIndex = 7
        '
        'cmb_par
        '
        Me.cmb_par.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_par.FormattingEnabled = True
        Me.cmb_par.Location = New System.Drawing.Point(110, 96)
        Me.cmb_par.Name = "cmb_par"
        Me.cmb_par.Size = New System.Drawing.Size(121, 21)
        Me.cmb_par.TabIndex = 8
        '
        'cmb_modo
        '
        Me.cmb_modo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_modo.FormattingEnabled = True
        Me.cmb_modo.Location = New System.Drawing.Point(110, 123)
        Me.cmb_modo.Name = "cmb_modo"
        Me.cmb_modo.Size = New System.Drawing.Size(121, 21)
        Me.cmb_modo.TabIndex = 9
        '
        'b_calcola
        '
        Me.b_calcola.Location = New System.Drawing.Point(110, 155)
        Me.b_calcola.Name = "b_calcola"
        Me.b_calcola.Size = New System.Drawing.Size(121, 23)
        Me.b_calcola.TabIndex = 10
        Me.b_calcola.Text = "Show switches"
        Me.b_calcola.UseVisualStyleBackColor = True
        '
        'lbl_n1
        '
        Me.lbl_n1.Location = New System.Drawing.Point(110, 195)
        Me.lbl_n1.Name = "lbl_n1"
        Me.lbl_n1.Size = New System.Drawing.Size(30, 13)
        Me.lbl_n1.TabIndex = 11
        Me.lbl_n1.Text = "1"
        Me.lbl_n1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_n2
        '
        Me.lbl_n2.Location = New System.Drawing.Point(144, 195)
        Me.lbl_n2.Name = "lbl_n2"
        Me.lbl_n2.Size = New System.Drawing.Size(30, 13)
        Me.lbl_n2.TabIndex = 12
        Me.lbl_n2.Text = "2"
        Me.lbl_n2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_n3
        '
        Me.lbl_n3.Location = New System.Drawing.Point(178, 195)
        Me.lbl_n3.Name = "lbl_n3"
        Me.lbl_n3.Size = New System.Drawing.Size(30, 13)
        Me.lbl_n3.TabIndex = 13
        Me.lbl_n3.Text = "3"
        Me.lbl_n3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_n4
        '
        Me.lbl_n4.Location = New System.Drawing.Point(212, 195)
        Me.lbl_n4.Name = "lbl_n4"
        Me.lbl_n4.Size = New System.Drawing.Size(30, 13)
        Me.lbl_n4.TabIndex = 14
        Me.lbl_n4.Text = "4"
        Me.lbl_n4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_n5
        '
        Me.lbl_n5.Location = New System.Drawing.Point(246, 195)
        Me.lbl_n5.Name = "lbl_n5"
        Me.lbl_n5.Size = New System.Drawing.Size(30, 13)
        Me.lbl_n5.TabIndex = 15
        Me.lbl_n5.Text = "5"
        Me.lbl_n5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_n6
        '
        Me.lbl_n6.Location = New System.Drawing.Point(280, 195)
        Me.lbl_n6.Name = "lbl_n6"
        Me.lbl_n6.Size = New System.Drawing.Size(30, 13)
        Me.lbl_n6.TabIndex = 16
        Me.lbl_n6.Text = "6"
        Me.lbl_n6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_n7
        '
        Me.lbl_n7.Location = New System.Drawing.Point(314, 195)
        Me.lbl_n7.Name = "lbl_n7"
        Me.lbl_n7.Size = New System.Drawing.Size(30, 13)
        Me.lbl_n7.TabIndex = 17
        Me.lbl_n7.Text = "7"
        Me.lbl_n7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_n8
        '
        Me.lbl_n8.Location = New System.Drawing.Point(348, 195)
        Me.lbl_n8.Name = "lbl_n8"
        Me.lbl_n8.Size = New System.Drawing.Size(30, 13)
        Me.lbl_n8.TabIndex = 18
        Me.lbl_n8.Text = "8"
        Me.lbl_n8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_riga_add
        '
        Me.lbl_riga_add.AutoSize = True
        Me.lbl_riga_add.Location = New System.Drawing.Point(12, 217)
        Me.lbl_riga_add.Name = "lbl_riga_add"
        Me.lbl_riga_add.Size = New System.Drawing.Size(47, 13)
        Me.lbl_riga_add.TabIndex = 19
        Me.lbl_riga_add.Text = "Address"
        '
        'lbl_riga_com
        '
        Me.lbl_riga_com.AutoSize = True
        Me.lbl_riga_com.Location = New System.Drawing.Point(12, 247)
        Me.lbl_riga_com.Name = "lbl_riga_com"
        Me.lbl_riga_com.Size = New System.Drawing.Size(53, 13)
        Me.lbl_riga_com.TabIndex = 20
        Me.lbl_riga_com.Text = "Settings"
        '
        'sw_add_1
        '
        Me.sw_add_1.BackColor = System.Drawing.Color.Gray
        Me.sw_add_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sw_add_1.Location = New System.Drawing.Point(110, 212)
        Me.sw_add_1.Name = "sw_add_1"
        Me.sw_add_1.Size = New System.Drawing.Size(30, 23)
        Me.sw_add_1.TabIndex = 21
        Me.sw_add_1.Text = "OFF"
        Me.sw_add_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sw_add_2
        '
        Me.sw_add_2.BackColor = System.Drawing.Color.Gray
        Me.sw_add_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sw_add_2.Location = New System.Drawing.Point(144, 212)
        Me.sw_add_2.Name = "sw_add_2"
        Me.sw_add_2.Size = New System.Drawing.Size(30, 23)
        Me.sw_add_2.TabIndex = 22
        Me.sw_add_2.Text = "OFF"
        Me.sw_add_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sw_add_3
        '
        Me.sw_add_3.BackColor = System.Drawing.Color.Gray
        Me.sw_add_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sw_add_3.Location = New System.Drawing.Point(178, 212)
        Me.sw_add_3.Name = "sw_add_3"
        Me.sw_add_3.Size = New System.Drawing.Size(30, 23)
        Me.sw_add_3.TabIndex = 23
        Me.sw_add_3.Text = "OFF"
        Me.sw_add_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sw_add_4
        '
        Me.sw_add_4.BackColor = System.Drawing.Color.Gray
        Me.sw_add_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sw_add_4.Location = New System.Drawing.Point(212, 212)
        Me.sw_add_4.Name = "sw_add_4"
        Me.sw_add_4.Size = New System.Drawing.Size(30, 23)
        Me.sw_add_4.TabIndex = 24
        Me.sw_add_4.Text = "OFF"
        Me.sw_add_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sw_add_5
        '
        Me.sw_add_5.BackColor = System.Drawing.Color.Gray
        Me.sw_add_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sw_add_5.Location = New System.Drawing.Point(246, 212)
        Me.sw_add_5.Name = "sw_add_5"
        Me.sw_add_5.Size = New System.Drawing.Size(30, 23)
        Me.sw_add_5.TabIndex = 25
        Me.sw_add_5.Text = "OFF"
        Me.sw_add_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sw_add_6
        '
        Me.sw_add_6.BackColor = System.Drawing.Color.Gray
        Me.sw_add_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sw_add_6.Location = New System.Drawing.Point(280, 212)
        Me.sw_add_6.Name = "sw_add_6"
        Me.sw_add_6.Size = New System.Drawing.Size(30, 23)
        Me.sw_add_6.TabIndex = 26
        Me.sw_add_6.Text = "OFF"
        Me.sw_add_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sw_add_7
        '
        Me.sw_add_7.BackColor = System.Drawing.Color.Gray
        Me.sw_add_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sw_add_7.Location = New System.Drawing.Point(314, 212)
        Me.sw_add_7.Name = "sw_add_7"
        Me.sw_add_7.Size = New System.Drawing.Size(30, 23)
        Me.sw_add_7.TabIndex = 27
        Me.sw_add_7.Text = "OFF"
        Me.sw_add_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sw_add_8
        '
        Me.sw_add_8.BackColor = System.Drawing.Color.Gray
        Me.sw_add_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sw_add_8.Location = New System.Drawing.Point(348, 212)
        Me.sw_add_8.Name = "sw_add_8"
        Me.sw_add_8.Size = New System.Drawing.Size(30, 23)
        Me.sw_add_8.TabIndex = 28
        Me.sw_add_8.Text = "OFF"
        Me.sw_add_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sw_com_1
        '
        Me.sw_com_1.BackColor = System.Drawing.Color.Gray
        Me.sw_com_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sw_com_1.Location = New System.Drawing.Point(110, 242)
        Me.sw_com_1.Name = "sw_com_1"
        Me.sw_com_1.Size = New System.Drawing.Size(30, 23)
        Me.sw_com_1.TabIndex = 29
        Me.sw_com_1.Text = "OFF"
        Me.sw_com_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sw_com_2
        '
        Me.sw_com_2.BackColor = System.Drawing.Color.Gray
        Me.sw_com_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sw_com_2.Location = New System.Drawing.Point(144, 242)
        Me.sw_com_2.Name = "sw_com_2"
        Me.sw_com_2.Size = New System.Drawing.Size(30, 23)
        Me.sw_com_2.TabIndex = 30
        Me.sw_com_2.Text = "OFF"
        Me.sw_com_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sw_com_3
        '
        Me.sw_com_3.BackColor = System.Drawing.Color.Gray
        Me.sw_com_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sw_com_3.Location = New System.Drawing.Point(178, 242)
        Me.sw_com_3.Name = "sw_com_3"
        Me.sw_com_3.Size = New System.Drawing.Size(30, 23)
        Me.sw_com_3.TabIndex = 31
        Me.sw_com_3.Text = "OFF"
        Me.sw_com_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sw_com_4
        '
        Me.sw_com_4.BackColor = System.Drawing.Color.Gray
        Me.sw_com_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sw_com_4.Location = New System.Drawing.Point(212, 242)
        Me.sw_com_4.Name = "sw_com_4"
        Me.sw_com_4.Size = New System.Drawing.Size(30, 23)
        Me.sw_com_4.TabIndex = 32
        Me.sw_com_4.Text = "OFF"
        Me.sw_com_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sw_com_5
        '
        Me.sw_com_5.BackColor = System.Drawing.Color.Gray
        Me.sw_com_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sw_com_5.Location = New System.Drawing.Point(246, 242)
        Me.sw_com_5.Name = "sw_com_5"
        Me.sw_com_5.Size = New System.Drawing.Size(30, 23)
        Me.sw_com_5.TabIndex = 33
        Me.sw_com_5.Text = "OFF"
        Me.sw_com_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sw_com_6
        '
        Me.sw_com_6.BackColor = System.Drawing.Color.Gray
        Me.sw_com_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sw_com_6.Location = New System.Drawing.Point(280, 242)
        Me.sw_com_6.Name = "sw_com_6"
        Me.sw_com_6.Size = New System.Drawing.Size(30, 23)
        Me.sw_com_6.TabIndex = 34
        Me.sw_com_6.Text = "OFF"
        Me.sw_com_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sw_com_7
        '
        Me.sw_com_7.BackColor = System.Drawing.Color.Gray
        Me.sw_com_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sw_com_7.Location = New System.Drawing.Point(314, 242)
        Me.sw_com_7.Name = "sw_com_7"
        Me.sw_com_7.Size = New System.Drawing.Size(30, 23)
        Me.sw_com_7.TabIndex = 35
        Me.sw_com_7.Text = "OFF"
        Me.sw_com_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'switch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(392, 280)
        Me.Controls.Add(Me.sw_com_7)
        Me.Controls.Add(Me.sw_com_6)
        Me.Controls.Add(Me.sw_com_5)
        Me.Controls.Add(Me.sw_com_4)
        Me.Controls.Add(Me.sw_com_3)
        Me.Controls.Add(Me.sw_com_2)
        Me.Controls.Add(Me.sw_com_1)
        Me.Controls.Add(Me.sw_add_8)
        Me.Controls.Add(Me.sw_add_7)
        Me.Controls.Add(Me.sw_add_6)
        Me.Controls.Add(Me.sw_add_5)
        Me.Controls.Add(Me.sw_add_4)
        Me.Controls.Add(Me.sw_add_3)
        Me.Controls.Add(Me.sw_add_2)
        Me.Controls.Add(Me.sw_add_1)
        Me.Controls.Add(Me.lbl_riga_com)
        Me.Controls.Add(Me.lbl_riga_add)
        Me.Controls.Add(Me.lbl_n8)
        Me.Controls.Add(Me.lbl_n7)
        Me.Controls.Add(Me.lbl_n6)
        Me.Controls.Add(Me.lbl_n5)
        Me.Controls.Add(Me.lbl_n4)
        Me.Controls.Add(Me.lbl_n3)
        Me.Controls.Add(Me.lbl_n2)
        Me.Controls.Add(Me.lbl_n1)
        Me.Controls.Add(Me.b_calcola)
        Me.Controls.Add(Me.cmb_modo)
        Me.Controls.Add(Me.cmb_par)
        Me.Controls.Add(Me.cmb_nbit)
        Me.Controls.Add(Me.cmb_baud)
        Me.Controls.Add(Me.txt_add)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "switch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DIP Switches"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_add As System.Windows.Forms.TextBox
    Friend WithEvents cmb_baud As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_nbit As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_par As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_modo As System.Windows.Forms.ComboBox
    Friend WithEvents b_calcola As System.Windows.Forms.Button
    Friend WithEvents lbl_n1 As System.Windows.Forms.Label
    Friend WithEvents lbl_n2 As System.Windows.Forms.Label
    Friend WithEvents lbl_n3 As System.Windows.Forms.Label
    Friend WithEvents lbl_n4 As System.Windows.Forms.Label
    Friend WithEvents lbl_n5 As System.Windows.Forms.Label
    Friend WithEvents lbl_n6 As System.Windows.Forms.Label
    Friend WithEvents lbl_n7 As System.Windows.Forms.Label
    Friend WithEvents lbl_n8 As System.Windows.Forms.Label
    Friend WithEvents lbl_riga_add As System.Windows.Forms.Label
    Friend WithEvents lbl_riga_com As System.Windows.Forms.Label
    Friend WithEvents sw_add_1 As System.Windows.Forms.Label
    Friend WithEvents sw_add_2 As System.Windows.Forms.Label
    Friend WithEvents sw_add_3 As System.Windows.Forms.Label
    Friend WithEvents sw_add_4 As System.Windows.Forms.Label
    Friend WithEvents sw_add_5 As System.Windows.Forms.Label
    Friend WithEvents sw_add_6 As System.Windows.Forms.Label
    Friend WithEvents sw_add_7 As System.Windows.Forms.Label
    Friend WithEvents sw_add_8 As System.Windows.Forms.Label
    Friend WithEvents sw_com_1 As System.Windows.Forms.Label
    Friend WithEvents sw_com_2 As System.Windows.Forms.Label
    Friend WithEvents sw_com_3 As System.Windows.Forms.Label
    Friend WithEvents sw_com_4 As System.Windows.Forms.Label
    Friend WithEvents sw_com_5 As System.Windows.Forms.Label
    Friend WithEvents sw_com_6 As System.Windows.Forms.Label
    Friend WithEvents sw_com_7 As System.Windows.Forms.Label
End Class
