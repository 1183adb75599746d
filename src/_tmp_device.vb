' TEMPORARY placeholder so the program compiles while riempimento_campi is written; delete when done.
Partial Public Class Device
    Private Sub riempimento_campi()
    End Sub
End Class
