' TEMPORARY placeholders so the program compiles while the Taratura routines are written; delete when done.
Partial Public Class Taratura
    Private Sub taratura_dispositivo(ByVal codice As Byte)
    End Sub
    Private Sub calcola_crc_cal(ByVal a As Object, ByVal b As Object, ByVal c As Object, ByVal d As Object)
    End Sub
    Private Sub PutCal200(ByVal a As Object, ByVal b As Object, ByVal c As Object, ByVal d As Object, ByVal e As Object, ByVal f As Object, ByVal g As Object)
    End Sub
    Private Sub Conf_calys(ByVal a As Object)
    End Sub
    Private Sub Set_calys(ByVal a As Object, ByVal b As Object)
    End Sub
    Private Sub read_calys()
    End Sub
    Private Sub start_taratura()
    End Sub
    Private Sub Conf_mult(ByVal a As Object, ByVal b As Object)
    End Sub
    Private Sub GetMult()
    End Sub
    Private Sub Set_Tipo_MSC(ByVal a As Object)
    End Sub
    Private Sub Set_misura_MSC(ByVal a As Object, ByVal b As Object)
    End Sub
End Class
