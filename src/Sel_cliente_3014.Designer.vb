<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Sel_cliente_3014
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Sel_cliente_3014))
        Me.Label30 = New System.Windows.Forms.Label()
        Me.selezione_cliente_3014 = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.chk_ver_firm_ = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(51, 36)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(96, 13)
        Me.Label30.TabIndex = 138
        Me.Label30.Text = "Selezionare cliente"
        '
        'selezione_cliente_3014
        '
        Me.selezione_cliente_3014.FormattingEnabled = True
        Me.selezione_cliente_3014.Location = New System.Drawing.Point(153, 33)
        Me.selezione_cliente_3014.Name = "selezione_cliente_3014"
        Me.selezione_cliente_3014.Size = New System.Drawing.Size(86, 21)
        Me.selezione_cliente_3014.TabIndex = 137
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(108, 105)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 139
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'chk_ver_firm_
        '
        Me.chk_ver_firm_.AutoSize = True
        Me.chk_ver_firm_.Checked = True
        Me.chk_ver_firm_.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_ver_firm_.Location = New System.Drawing.Point(71, 70)
        Me.chk_ver_firm_.Name = "chk_ver_firm_"
        Me.chk_ver_firm_.Size = New System.Drawing.Size(157, 17)
        Me.chk_ver_firm_.TabIndex = 177
        Me.chk_ver_firm_.Text = "Impostare versione firmware"
        Me.chk_ver_firm_.UseVisualStyleBackColor = True
        '
        'Sel_cliente_3014
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 140)
        Me.Controls.Add(Me.chk_ver_firm_)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.selezione_cliente_3014)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Sel_cliente_3014"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sel_cliente_3014"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents selezione_cliente_3014 As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents chk_ver_firm_ As System.Windows.Forms.CheckBox
End Class
