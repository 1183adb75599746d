''' <summary>
''' Form that lists four clients on load and, on button click, stores the chosen client and checkbox
''' state in outer variables, raises fine_scelta, then hides.
''' </summary>
Public Class Sel_cliente_3014

    Private Sub Sel_cliente_3014_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Popolamento ComboBox con clienti disponibili
        Me.selezione_cliente_3014.Items.Add("LANROZA")
        Me.selezione_cliente_3014.Items.Add("GALVANO")
        Me.selezione_cliente_3014.Items.Add("SOLTEZO")
        Me.selezione_cliente_3014.Items.Add("TALRIVAN")

    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click

        cliente_selezionato = CStr(Me.selezione_cliente_3014.SelectedItem)

        If chk_ver_firm_.Checked = True Then
            FRW_3014 = True
        Else
            FRW_3014 = False
        End If

        ' Set only after both values above are written.
        fine_scelta = True

        ' Hidden, not closed, so the form instance stays alive.
        Me.Visible = False
    End Sub
End Class
