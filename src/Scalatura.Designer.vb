<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Scalatura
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
        Me.dgv_registri = New System.Windows.Forms.DataGridView()
        Me.col_registro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_valore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.b_leggi = New System.Windows.Forms.Button()
        Me.b_scrivi = New System.Windows.Forms.Button()
        CType(Me.dgv_registri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgv_registri
        '
        Me.dgv_registri.AllowUserToAddRows = False
        Me.dgv_registri.AllowUserToDeleteRows = False
        Me.dgv_registri.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_registri.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_registro, Me.col_valore})
        Me.dgv_registri.Location = New System.Drawing.Point(12, 12)
        Me.dgv_registri.Name = "dgv_registri"
        Me.dgv_registri.RowHeadersVisible = False
        Me.dgv_registri.Size = New System.Drawing.Size(260, 400)
        Me.dgv_registri.TabIndex = 0
        '
        'col_registro
        '
        Me.col_registro.HeaderText = "Register"
        Me.col_registro.Name = "col_registro"
        Me.col_registro.ReadOnly = True
        Me.col_registro.Width = 100
        '
        'col_valore
        '
        Me.col_valore.HeaderText = "Value"
        Me.col_valore.Name = "col_valore"
        Me.col_valore.Width = 120
        '
        'b_leggi
        '
        Me.b_leggi.Location = New System.Drawing.Point(35, 425)
        Me.b_leggi.Name = "b_leggi"
        Me.b_leggi.Size = New System.Drawing.Size(90, 23)
        Me.b_leggi.TabIndex = 1
        Me.b_leggi.Text = "Read"
        Me.b_leggi.UseVisualStyleBackColor = True
        '
        'b_scrivi
        '
        Me.b_scrivi.Location = New System.Drawing.Point(159, 425)
        Me.b_scrivi.Name = "b_scrivi"
        Me.b_scrivi.Size = New System.Drawing.Size(90, 23)
        Me.b_scrivi.TabIndex = 2
        Me.b_scrivi.Text = "Write"
        Me.b_scrivi.UseVisualStyleBackColor = True
        '
        'Scalatura
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 460)
        Me.Controls.Add(Me.b_scrivi)
        Me.Controls.Add(Me.b_leggi)
        Me.Controls.Add(Me.dgv_registri)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Scalatura"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Scaling"
        CType(Me.dgv_registri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgv_registri As System.Windows.Forms.DataGridView
    Friend WithEvents col_registro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_valore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents b_leggi As System.Windows.Forms.Button
    Friend WithEvents b_scrivi As System.Windows.Forms.Button
End Class
