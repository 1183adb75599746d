''' <summary>
''' Scaling form opened by Device's Scale button: shows the registers read from 30 (40 of them,
''' 8 on DAT3019) as signed 16-bit values and writes the edited values back.
''' </summary>
Public Class Scalatura

    Private Sub Scalatura_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If lingua_i = True Then
            Me.Text = "Scalatura"
            col_registro.HeaderText = "Registro"
            col_valore.HeaderText = "Valore"
            b_leggi.Text = "Leggi"
            b_scrivi.Text = "Scrivi"
        ElseIf lingua_e = True Then
            Me.Text = "Scaling"
            col_registro.HeaderText = "Register"
            col_valore.HeaderText = "Value"
            b_leggi.Text = "Read"
            b_scrivi.Text = "Write"
        ElseIf lingua_f = True Then
            Me.Text = "Mise à l'échelle"
            col_registro.HeaderText = "Registre"
            col_valore.HeaderText = "Valeur"
            b_leggi.Text = "Lire"
            b_scrivi.Text = "Écrire"
        End If
        leggi_registri()
    End Sub

    Private Sub b_leggi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_leggi.Click
        leggi_registri()
    End Sub

    ''' <summary>
    ''' Reads the scaling block with function 4: evento_scalatura makes identifica_dispositivo
    ''' ask for it instead of the normal block. Each row holds the register number and its value.
    ''' </summary>
    Private Sub leggi_registri()
        Dim k, inizio, n_reg As Int32
        Dim valore As Int32

        device_send = True
        terminale_send = False
        inizializza()
        comando.funzion_ter = 4
        evento_scalatura = True
        identifica_dispositivo()
        inizio = comando.start_hi_ter * 256 + comando.start_low_ter
        n_reg = comando.n_reg_low_ter
        If invia_comando() Then
            dgv_registri.Rows.Clear()
            For k = 0 To n_reg - 1
                valore = Val(dati_ricevuti(3 + 2 * k)) * 256 + Val(dati_ricevuti(4 + 2 * k))
                If valore > 32767 Then valore = valore - 65536
                ' Kept as text: the grid parses a typed value with the converter of the value the
                ' cell holds, and under Mono an Int32 there leaves "abc" in the cell, uncommitted.
                dgv_registri.Rows.Add(inizio + k, valore.ToString)
            Next
        End If
        evento_scalatura = False
    End Sub

    ''' <summary>
    ''' Writes every shown value back with function 16, at most 16 registers per request, then
    ''' reads the block again. Nothing is sent if any value is not a number from -32768 to 32767.
    ''' </summary>
    Private Sub b_scrivi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_scrivi.Click
        Dim k, j, n_blocco, registro As Int32
        Dim valore As Int32
        Dim testo As Object

        ' A cell still being edited keeps its new text only once the edit is ended.
        dgv_registri.EndEdit()
        For k = 0 To dgv_registri.Rows.Count - 1
            testo = dgv_registri.Rows(k).Cells(1).Value
            If Not IsNumeric(testo) OrElse CDbl(testo) < -32768 OrElse CDbl(testo) > 32767 Then
                registro = dgv_registri.Rows(k).Cells(0).Value
                If lingua_i = True Then
                    MsgBox("Errore registro " & registro & ": il valore deve essere un numero compreso tra -32768 e 32767", MsgBoxStyle.Exclamation)
                ElseIf lingua_e = True Then
                    MsgBox("Error register " & registro & ": the value must be a number from -32768 up to 32767", MsgBoxStyle.Exclamation)
                ElseIf lingua_f = True Then
                    MsgBox("Erreur registre " & registro & ": la valeur doit être un nombre compris entre -32768 et 32767", MsgBoxStyle.Exclamation)
                End If
                Exit Sub
            End If
        Next

        device_send = True
        terminale_send = False
        For k = 0 To dgv_registri.Rows.Count - 1 Step 16
            n_blocco = Math.Min(16, dgv_registri.Rows.Count - k)
            registro = dgv_registri.Rows(k).Cells(0).Value
            inizializza()
            identifica_dispositivo()
            With comando
                .funzion_ter = 16
                .start_hi_ter = registro \ 256
                .start_low_ter = registro Mod 256
                .n_reg_hi_ter = 0
                .n_reg_low_ter = n_blocco
                .byte_count_ter = n_blocco * 2
                ' Negative values go out in two's complement, high byte first.
                For j = 0 To n_blocco - 1
                    valore = CInt(dgv_registri.Rows(k + j).Cells(1).Value)
                    If valore < 0 Then valore = valore + 65536
                    .bite_val(2 * j) = valore \ 256
                    .bite_val(2 * j + 1) = valore Mod 256
                Next
            End With
            If Not invia_comando() Then Exit Sub
        Next
        leggi_registri()
    End Sub

    ''' <summary>
    ''' Builds the request prepared in comando and sends it over serial or TCP, as Device's poll
    ''' does. Returns False when the serial port is closed or the reply had a parity error.
    ''' </summary>
    Private Function invia_comando() As Boolean
        If abilita_tcp = False AndAlso Form1.SerialPort1.IsOpen = False Then
            If lingua_i = True Then
                MsgBox("Porta Com non aperta", vbInformation)
            ElseIf lingua_e = True Then
                MsgBox("Port not open", vbInformation)
            ElseIf lingua_f = True Then
                MsgBox("Port non ouvert", vbInformation)
            End If
            stop_misura = True
            Return False
        End If
        crea_comando()
        If abilita_tcp = False Then
            seriale()
            If errore_parita = True Then
                errore_parita = False
                Return False
            End If
        Else
            invia_tcp(comando.vettore_crc)
            seriale()
        End If
        Return True
    End Function

End Class
