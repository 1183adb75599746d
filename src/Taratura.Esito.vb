' Shows the calibration result of each channel on the form and checks whether a received reply
' matches the command that was sent. visualizza_esito_tar reads one Boolean from one of three
' per-level result arrays (esito_tar_low, esito_tar_int or esito_tar_hi) at the channel index. It
' colours the matching indicator control green when the result is True and red when it is False.
' compara_domanda_risposta builds a space-separated hex string from dati_ricevuti, compares it
' with comando.messaggio, and records the outcome in the shared field taratura_corretta. Neither
' method fills the result arrays or dati_ricevuti, so these must be filled before either method is
' called.
Partial Public Class Taratura
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' livello picks both the result array and the row of indicators: "low" uses esito_tar_low and
    ''' ch_lo0 to ch_lo7, "medio" uses esito_tar_int and ch_int0 to ch_int7, and "high" uses
    ''' esito_tar_hi and ch_hi0 to ch_hi7. For example, with canale 3, livello "medio" and
    ''' esito_tar_int(3) False, ch_int3 turns red.
    ''' </summary>
    Public Sub visualizza_esito_tar(ByVal canale As Byte, ByVal livello As String)
        ' An unmatched level string falls through every Case, so no indicator changes and no error
        ' is raised.
        Select Case livello
            Case "low"
                ' Only channels 0 to 7 have indicators, so a canale of 8 or more leaves the form
                ' unchanged.
                Select Case canale
                    Case 0
                        ' The array is indexed by canale, which equals the Case value here, so
                        ' element N always drives the control whose name ends in N.
                        If esito_tar_low(canale) = True Then
                            ch_lo0.BackColor = Color.LawnGreen
                        Else
                            ch_lo0.BackColor = Color.Red
                        End If
                    Case 1
                        If esito_tar_low(canale) = True Then
                            ch_lo1.BackColor = Color.LawnGreen
                        Else
                            ch_lo1.BackColor = Color.Red
                        End If
                    Case 2
                        If esito_tar_low(canale) = True Then
                            ch_lo2.BackColor = Color.LawnGreen
                        Else
                            ch_lo2.BackColor = Color.Red
                        End If
                    Case 3
                        If esito_tar_low(canale) = True Then
                            ch_lo3.BackColor = Color.LawnGreen
                        Else
                            ch_lo3.BackColor = Color.Red
                        End If
                    Case 4
                        If esito_tar_low(canale) = True Then
                            ch_lo4.BackColor = Color.LawnGreen
                        Else
                            ch_lo4.BackColor = Color.Red
                        End If
                    Case 5
                        If esito_tar_low(canale) = True Then
                            ch_lo5.BackColor = Color.LawnGreen
                        Else
                            ch_lo5.BackColor = Color.Red
                        End If
                    Case 6
                        If esito_tar_low(canale) = True Then
                            ch_lo6.BackColor = Color.LawnGreen
                        Else
                            ch_lo6.BackColor = Color.Red
                        End If
                    Case 7
                        If esito_tar_low(canale) = True Then
                            ch_lo7.BackColor = Color.LawnGreen
                        Else
                            ch_lo7.BackColor = Color.Red
                        End If
                End Select
            ' The middle level reads the "int" array and colours the ch_int controls.
            Case "medio"
                Select Case canale
                    Case 0
                        If esito_tar_int(canale) = True Then
                            ch_int0.BackColor = Color.LawnGreen
                        Else
                            ch_int0.BackColor = Color.Red
                        End If
                    Case 1
                        If esito_tar_int(canale) = True Then
                            ch_int1.BackColor = Color.LawnGreen
                        Else
                            ch_int1.BackColor = Color.Red
                        End If
                    Case 2
                        If esito_tar_int(canale) = True Then
                            ch_int2.BackColor = Color.LawnGreen
                        Else
                            ch_int2.BackColor = Color.Red
                        End If
                    Case 3
                        If esito_tar_int(canale) = True Then
                            ch_int3.BackColor = Color.LawnGreen
                        Else
                            ch_int3.BackColor = Color.Red
                        End If
                    Case 4
                        If esito_tar_int(canale) = True Then
                            ch_int4.BackColor = Color.LawnGreen
                        Else
                            ch_int4.BackColor = Color.Red
                        End If
                    Case 5
                        If esito_tar_int(canale) = True Then
                            ch_int5.BackColor = Color.LawnGreen
                        Else
                            ch_int5.BackColor = Color.Red
                        End If
                    Case 6
                        If esito_tar_int(canale) = True Then
                            ch_int6.BackColor = Color.LawnGreen
                        Else
                            ch_int6.BackColor = Color.Red
                        End If
                    Case 7
                        If esito_tar_int(canale) = True Then
                            ch_int7.BackColor = Color.LawnGreen
                        Else
                            ch_int7.BackColor = Color.Red
                        End If
                End Select
            ' The high level reads esito_tar_hi and colours the ch_hi controls, following the same
            ' pattern as the two levels above.
            Case "high"
                Select Case canale
                    Case 0
                        If esito_tar_hi(canale) = True Then
                            ch_hi0.BackColor = Color.LawnGreen
                        Else
                            ch_hi0.BackColor = Color.Red
                        End If
                    Case 1
                        If esito_tar_hi(canale) = True Then
                            ch_hi1.BackColor = Color.LawnGreen
                        Else
                            ch_hi1.BackColor = Color.Red
                        End If
                    Case 2
                        If esito_tar_hi(canale) = True Then
                            ch_hi2.BackColor = Color.LawnGreen
                        Else
                            ch_hi2.BackColor = Color.Red
                        End If
                    Case 3
                        If esito_tar_hi(canale) = True Then
                            ch_hi3.BackColor = Color.LawnGreen
                        Else
                            ch_hi3.BackColor = Color.Red
                        End If
                    Case 4
                        If esito_tar_hi(canale) = True Then
                            ch_hi4.BackColor = Color.LawnGreen
                        Else
                            ch_hi4.BackColor = Color.Red
                        End If
                    Case 5
                        If esito_tar_hi(canale) = True Then
                            ch_hi5.BackColor = Color.LawnGreen
                        Else
                            ch_hi5.BackColor = Color.Red
                        End If
                    Case 6
                        If esito_tar_hi(canale) = True Then
                            ch_hi6.BackColor = Color.LawnGreen
                        Else
                            ch_hi6.BackColor = Color.Red
                        End If
                    Case 7
                        If esito_tar_hi(canale) = True Then
                            ch_hi7.BackColor = Color.LawnGreen
                        Else
                            ch_hi7.BackColor = Color.Red
                        End If
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Rebuilds the expected reply from the first eight received values (six over TCP) and compares it with the
    ''' message of the command that was sent. The result is stored in taratura_corretta and also
    ''' returned.
    ''' </summary>
    Public Function compara_domanda_risposta()
        Dim stringa_cfr As String
        Dim checksum As String = ""
        Dim x As Integer

        ' Reset before comparing, so a True left from an earlier call cannot survive a mismatch.
        taratura_corretta = False

        ' Reads indices 0 to 7 of dati_ricevuti (0 to 5 over TCP, whose message has no CRC).
        ' Any extra entries are ignored.
        For x = 0 To If(abilita_tcp, 5, 7)
            stringa_cfr = ""
            ' Val reads the leading numeric part of the stored text and gives 0 for text that does
            ' not start with a number. CInt then rounds the result before it is formatted through
            ' dectohex with a width argument of 2. Indexing past the end of dati_ricevuti throws,
            ' so the buffer must hold at least 8 entries, or 6 over TCP.
            stringa_cfr = dectohex(CInt(Val(dati_ricevuti(x))), 2)
            ' Every value is prefixed with a space, so the built string starts with a space. With
            ' 8 values it has the form " a b c d e f g h". comando.messaggio must be stored in the
            ' same layout, including the leading space, for the comparison to succeed.
            checksum = checksum + " " + stringa_cfr
        Next
        ' This is a whole-string comparison, so any difference in token count or spacing makes it
        ' fail.
        If comando.messaggio = checksum Then
            taratura_corretta = True
        End If
        ' The function has no As clause, so the Boolean is returned to callers typed as Object.
        Return taratura_corretta

    End Function
End Class
