<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Introduzione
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Introduzione))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.italiano = New System.Windows.Forms.Button()
        Me.engl = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label_vers = New System.Windows.Forms.Label()
        Me.Chk_porte = New System.Windows.Forms.CheckBox()
        Me.fra = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(312, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(241, 25)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "DAT3000 - DAT10000"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(268, 92)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(332, 25)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "CONFIGURATION SOFTWARE"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(356, 548)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(156, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "SELECT LANGUAGE:"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(344, 625)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(180, 15)
        Me.LinkLabel1.TabIndex = 6
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Visit our website: www.lanroza,it"
        '
        'italiano
        '
        Me.italiano.BackgroundImage = CType(resources.GetObject("italiano.BackgroundImage"), System.Drawing.Image)
        Me.italiano.Cursor = System.Windows.Forms.Cursors.Hand
        Me.italiano.Location = New System.Drawing.Point(275, 584)
        Me.italiano.Name = "italiano"
        Me.italiano.Size = New System.Drawing.Size(60, 31)
        Me.italiano.TabIndex = 7
        Me.italiano.UseVisualStyleBackColor = True
        '
        'engl
        '
        Me.engl.BackgroundImage = CType(resources.GetObject("engl.BackgroundImage"), System.Drawing.Image)
        Me.engl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.engl.Location = New System.Drawing.Point(402, 584)
        Me.engl.Name = "engl"
        Me.engl.Size = New System.Drawing.Size(64, 31)
        Me.engl.TabIndex = 8
        Me.engl.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(46, 153)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(765, 390)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(632, 39)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(120, 93)
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Location = New System.Drawing.Point(106, 28)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(137, 116)
        Me.PictureBox3.TabIndex = 11
        Me.PictureBox3.TabStop = False
        '
        'Label_vers
        '
        Me.Label_vers.AutoSize = True
        Me.Label_vers.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_vers.Location = New System.Drawing.Point(391, 656)
        Me.Label_vers.Name = "Label_vers"
        Me.Label_vers.Size = New System.Drawing.Size(43, 15)
        Me.Label_vers.TabIndex = 33
        Me.Label_vers.Text = "Vers. "
        '
        'Chk_porte
        '
        Me.Chk_porte.AutoSize = True
        Me.Chk_porte.Checked = True
        Me.Chk_porte.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_porte.Location = New System.Drawing.Point(350, 681)
        Me.Chk_porte.Name = "Chk_porte"
        Me.Chk_porte.Size = New System.Drawing.Size(168, 17)
        Me.Chk_porte.TabIndex = 34
        Me.Chk_porte.Text = "Automatic detection COM port"
        Me.Chk_porte.UseVisualStyleBackColor = True
        '
        'fra
        '
        Me.fra.BackgroundImage = My.Resources.Resources.french_flag_small
        Me.fra.Cursor = System.Windows.Forms.Cursors.Hand
        Me.fra.Location = New System.Drawing.Point(529, 584)
        Me.fra.Name = "fra"
        Me.fra.Size = New System.Drawing.Size(63, 31)
        Me.fra.TabIndex = 35
        Me.fra.UseVisualStyleBackColor = True
        '
        'Introduzione
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(857, 705)
        Me.Controls.Add(Me.fra)
        Me.Controls.Add(Me.Chk_porte)
        Me.Controls.Add(Me.Label_vers)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.engl)
        Me.Controls.Add(Me.italiano)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Introduzione"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DAT3000-DAT10000 CONFIGURATION SOFTWARE"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents italiano As System.Windows.Forms.Button
    Friend WithEvents engl As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label_vers As System.Windows.Forms.Label
    Friend WithEvents Chk_porte As System.Windows.Forms.CheckBox
    Friend WithEvents fra As System.Windows.Forms.Button
End Class
