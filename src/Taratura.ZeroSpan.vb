' Routes seventeen form button clicks into one shared routine, taratura_dispositivo, with each
' handler passing a fixed integer code and nothing else. The Zero buttons 0 to 7 pass their own
' index, the Span buttons 0 to 7 pass their index plus eight, and the copy button passes 16. The
' codes therefore cover 0 to 16 with no gaps or repeats. The handlers hold no state and differ
' only in the code they pass.
Partial Public Class Taratura
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Zero handlers pass their button index unchanged, so Zero0 through Zero7 map to codes 0
    ''' through 7.
    ''' </summary>
    Private Sub Zero0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Zero0.Click
        taratura_dispositivo(0)
    End Sub

    Private Sub Zero1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Zero1.Click
        taratura_dispositivo(1)
    End Sub

    Private Sub Zero2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Zero2.Click
        taratura_dispositivo(2)
    End Sub

    Private Sub Zero3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Zero3.Click
        taratura_dispositivo(3)
    End Sub

    Private Sub Zero4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Zero4.Click
        taratura_dispositivo(4)
    End Sub

    Private Sub Zero5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Zero5.Click
        taratura_dispositivo(5)
    End Sub

    Private Sub Zero6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Zero6.Click
        taratura_dispositivo(6)
    End Sub

    Private Sub Zero7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Zero7.Click
        taratura_dispositivo(7)
    End Sub

    ''' <summary>
    ''' Span codes are offset by eight so they sit after the Zero range: Span0 gives 0 + 8 = 8, and
    ''' Span3 gives 3 + 8 = 11.
    ''' </summary>
    Private Sub Span0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Span0.Click
        taratura_dispositivo(8)
    End Sub

    Private Sub Span1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Span1.Click
        taratura_dispositivo(9)
    End Sub

    Private Sub Span2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Span2.Click
        taratura_dispositivo(10)
    End Sub

    Private Sub Span3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Span3.Click
        taratura_dispositivo(11)
    End Sub

    Private Sub Span4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Span4.Click
        taratura_dispositivo(12)
    End Sub

    Private Sub Span5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Span5.Click
        taratura_dispositivo(13)
    End Sub

    Private Sub Span6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Span6.Click
        taratura_dispositivo(14)
    End Sub

    Private Sub Span7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Span7.Click
        taratura_dispositivo(15)
    End Sub

    ''' <summary>
    ''' Code 16 is the single value past both button ranges, the next integer after Span7's 15.
    ''' </summary>
    Private Sub Copia_valori_taratura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Copia_valori_taratura.Click
        taratura_dispositivo(16)
    End Sub

End Class
