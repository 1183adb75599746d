' Validates the input-type codes chosen for each channel of the connected model and the values
' entered for its analog outputs, and handles three buttons of the device form. Both check
' functions read the model name in dispositivo.disp and store their verdict in the shared flags
' controllo or controllo_uscita. They warn in Italian, English or French, depending on which of
' lingua_i, lingua_e and lingua_f is tested true first, and then return the flag. The output check
' reads the channel combo boxes when it is called, so it reflects what is on screen at that
' moment. The button handlers copy channel 0's selection to the other channels or open the scaling
' or calibration windows.
Option Explicit On
Imports System.IO.Ports

Partial Public Class Device
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when every configured channel of a supported model falls into a single class of
    ''' input-type codes, and False otherwise. Channels with code 0 are skipped. Every other channel
    ''' is counted in cont_2516 and, if its code belongs to a class, in the matching class counter.
    ''' The test below then asks whether one class counter equals the total while the others are
    ''' zero.
    ''' </summary>
    Public Function controlla_dispositivo()

        ' Byte counters; with at most eight channels scanned they stay far below 255.
        Dim cont_2516_volt As Byte = 0
        Dim cont_2516_temp As Byte = 0
        Dim cont_2516_termo As Byte = 0
        Dim cont_2516 As Byte = 0


        ' controllo starts True and is only ever cleared below, so a model name matched by no
        ' branch returns True without any check.
        controllo = True


        If dispositivo.disp = "DAT10016" Or dispositivo.disp = "DAT10018" Or dispositivo.disp = "DAT3018-P" Or dispositivo.disp = "DAT3016-P" Or dispositivo.disp = "DAT10019" Or dispositivo.disp = "DAT10014" Or dispositivo.disp = "DAT3019" Then
            ' These models scan slots 0 to 3. The DAT10018 and DAT3018-P also scan slots 4 to 7 in
            ' the next block, so their eight channels are counted across both loops.
            If dispositivo.disp = "DAT10016" Or dispositivo.disp = "DAT10018" Or dispositivo.disp = "DAT3018-P" Or dispositivo.disp = "DAT3016-P" Then
                For j = 0 To 3
                    If impostazione(j) <> 0 Then

                        ' A code listed in no Case, such as 5, still adds to cont_2516 but to no
                        ' class, so a single such channel makes the test below fail.
                        Select Case impostazione(j)
                            Case 1, 8, 9, 10, 11, 12, 13, 14, 15
                                cont_2516_temp = cont_2516_temp + 1
                            Case 2
                                cont_2516_termo = cont_2516_termo + 1
                            Case 3, 4
                                cont_2516_volt = cont_2516_volt + 1
                        End Select
                        cont_2516 = cont_2516 + 1
                    End If
                Next j
            End If
            If dispositivo.disp = "DAT10018" Or dispositivo.disp = "DAT3018-P" Then
                For i = 4 To 7
                    If impostazione(i) <> 0 Then

                        Select Case impostazione(i)
                            Case 1, 8, 9, 10, 11, 12, 13, 14, 15
                                cont_2516_temp = cont_2516_temp + 1
                            Case 2
                                cont_2516_termo = cont_2516_termo + 1
                            Case 3, 4
                                cont_2516_volt = cont_2516_volt + 1
                        End Select
                        cont_2516 = cont_2516 + 1
                    End If
                Next i
            End If
            If dispositivo.disp = "DAT10019" Or dispositivo.disp = "DAT3019" Then
                For i = 0 To 7
                    If impostazione(i) <> 0 Then

                        Select Case impostazione(i)
                            ' For these models the groups differ: 1, 5 and 6 form one class and 2,
                            ' 7 and 8 the other. There is no voltage class, so codes 3 and 4 count
                            ' toward the total only and cause a failure.
                            Case 1, 5, 6
                                cont_2516_temp = cont_2516_temp + 1
                            Case 2, 7, 8
                                cont_2516_termo = cont_2516_termo + 1
                        End Select
                        cont_2516 = cont_2516 + 1
                    End If
                Next i
            End If


        End If
        ' DAT10014 is scanned outside the block above, over four slots with its own code groups.
        If dispositivo.disp = "DAT10014" Then
            For i = 0 To 3

                If impostazione(i) <> 0 Then

                    Select Case impostazione(i)
                        Case 1, 3, 5, 6
                            cont_2516_temp = cont_2516_temp + 1
                        Case 2, 4, 7, 8
                            cont_2516_termo = cont_2516_termo + 1
                    End Select
                    cont_2516 = cont_2516 + 1
                End If
            Next i

        End If

        If dispositivo.disp = "DAT10016" Or dispositivo.disp = "DAT10018" Or dispositivo.disp = "DAT3018-P" Or dispositivo.disp = "DAT3016-P" Then
            ' And binds tighter than Or, so this reads as three alternatives: every channel in the
            ' first class, every channel in the second, or every channel in the voltage class.
            ' Example: codes 1, 9, 0, 0 give temp 2 and total 2 with the others 0, so the test
            ' passes. Codes 1, 2, 0, 0 give temp 1, termo 1 and total 2, so it fails. With all
            ' slots at 0 every counter is 0, the first alternative holds, and an unconfigured
            ' device passes.
            If cont_2516_temp = cont_2516 And cont_2516_termo = 0 And cont_2516_volt = 0 Or cont_2516_temp = 0 And cont_2516_termo = cont_2516 And cont_2516_volt = 0 Or cont_2516_temp = 0 And cont_2516_termo = 0 And cont_2516_volt = cont_2516 Then
            Else
                controllo = False
                ' The P variants get a message that lists an extra ±1000 mV level; both messages
                ' follow the same failed test.
                If dispositivo.disp = "DAT3018-P" Or dispositivo.disp = "DAT3016-P" Then
                    ' If no language flag is set the message is skipped, but controllo stays
                    ' False.
                    If lingua_i = True Then
                        MsgBox("Errore: i canali devono essere programmati con lo stesso livello segnale:" & vbCrLf & "±50 mV o TC" & vbCrLf & " oppure ±100 mV" & vbCrLf & "oppure ±250 mV" & vbCrLf & "oppure ±1000 mV" & vbCrLf & "Correggere i tipi ingresso", MsgBoxStyle.Exclamation)
                    ElseIf lingua_e = True Then
                        MsgBox("Error: the channels must be programmed as the same level:" & vbCrLf & "±50 mV or TC" & vbCrLf & " Or ±100 mV" & vbCrLf & "Or ±250 mV" & vbCrLf & "Or ±1000 mV" & vbCrLf & "Correct the input types", MsgBoxStyle.Exclamation)
                    ElseIf lingua_f = True Then
                        MsgBox("Erreur: les canaux doivent être programmés au même niveau:" & vbCrLf & "±50 mV ou TC" & vbCrLf & " Ou ±100 mV" & vbCrLf & "Ou ±250 mV" & vbCrLf & "Ou ±1000 mV" & vbCrLf & "Corrigez les types d'entrée", MsgBoxStyle.Exclamation)
                    End If
                Else
                    If lingua_i = True Then
                        MsgBox("Errore: i canali devono essere programmati con lo stesso livello segnale:" & vbCrLf & "±50 mV o TC" & vbCrLf & " oppure ±100 mV" & vbCrLf & "oppure ±250 mV" & vbCrLf & "Correggere i tipi ingresso", MsgBoxStyle.Exclamation)
                    ElseIf lingua_e = True Then
                        MsgBox("Error: the channels must be programmed as the same level:" & vbCrLf & "±50 mV or TC" & vbCrLf & " Or ±100 mV" & vbCrLf & "Or ±250 mV" & vbCrLf & "Correct the input types", MsgBoxStyle.Exclamation)
                    ElseIf lingua_f = True Then
                        MsgBox("Erreur: les canaux doivent être programmés au même niveau:" & vbCrLf & "±50 mV ou TC" & vbCrLf & " Ou ±100 mV" & vbCrLf & "Ou ±250 mV" & vbCrLf & "Corrigez les types d'entrée", MsgBoxStyle.Exclamation)
                    End If
                End If


            End If
        End If

        If dispositivo.disp = "DAT10019" Or dispositivo.disp = "DAT3019" Then

            ' Same test as above, without the voltage class.
            If cont_2516_temp = cont_2516 And cont_2516_termo = 0 Or cont_2516_temp = 0 And cont_2516_termo = cont_2516 Then
            Else
                controllo = False
                If lingua_i = True Then
                    MsgBox("Errore: i canali devono essere programmati con lo stesso livello segnale:" & vbCrLf & "ResL o Pt100 o Ni100" & vbCrLf & " oppure ResH o Pt1000 o Ni1000" & vbCrLf & "Correggere i tipi ingresso", MsgBoxStyle.Exclamation)
                ElseIf lingua_e = True Then
                    MsgBox("Error: the channels must be programmed as the same level:" & vbCrLf & "ResL or Pt100 or Ni100" & vbCrLf & " Or ResH or Pt1000 or Ni1000" & vbCrLf & "Correct the input types", MsgBoxStyle.Exclamation)
                ElseIf lingua_f = True Then
                    MsgBox("Erreur: les canaux doivent être programmés au même niveau:" & vbCrLf & "ResL ou Pt100 ou Ni100" & vbCrLf & " Ou ResH ou Pt1000 ou Ni1000" & vbCrLf & "Corrigez les types d'entrée", MsgBoxStyle.Exclamation)
                End If
            End If
        End If

        If dispositivo.disp = "DAT10014" Then

            If cont_2516_temp = cont_2516 And cont_2516_termo = 0 Or cont_2516_temp = 0 And cont_2516_termo = cont_2516 Then
            Else
                controllo = False
                If lingua_i = True Then
                    MsgBox("Errore: i canali devono essere programmati con lo stesso livello segnale:" & vbCrLf & "ResL o Pt100 o Ni100 o Pot500" & vbCrLf & " oppure ResH o Pt1000 o Ni1000 o Pot2K" & vbCrLf & "Correggere i tipi ingresso", MsgBoxStyle.Exclamation)
                ElseIf lingua_e = True Then
                    MsgBox("Error: the channels must be programmed as the same level:" & vbCrLf & "ResL or Pt100 or Ni100 or Pot500 " & vbCrLf & " Or ResH or Pt1000 or Ni1000 or Pot2K" & vbCrLf & "Correct the input types", MsgBoxStyle.Exclamation)
                ElseIf lingua_f = True Then
                    MsgBox("Erreur: les canaux doivent être programmés au même niveau:" & vbCrLf & "ResL ou Pt100 ou Ni100 ou Pot500 " & vbCrLf & " Ou ResH ou Pt1000 ou Ni1000 ou Pot2K" & vbCrLf & "Corrigez les types d'entrée", MsgBoxStyle.Exclamation)
                End If

            End If
        End If

        Return controllo

    End Function
    ''' <summary>
    ''' Checks one output value against the range set by that channel's type selection and returns
    ''' the result, which is also kept in controllo_uscita. canale indexes valore directly, so it
    ''' must be a valid index of that array.
    ''' </summary>
    Public Function controlla_uscita_dispositivo(ByVal valore_cont_out As Integer, ByVal canale As Byte)
        Dim i As Integer

        ' Rebuilds valore from the combo boxes for each output channel. Index 0 maps to 0 and
        ' index 1 to 1; any other selection leaves the previous entry unchanged. Only channels
        ' below n_analog_o are refreshed.
        For i = 0 To (dispositivo.n_analog_o) - 1
            If i = 0 And Cmb_inputtype0.SelectedIndex = 0 Then
                valore(0) = 0
            End If
            If i = 0 And Cmb_inputtype0.SelectedIndex = 1 Then
                valore(0) = 1
            End If
            If i = 1 And Cmb_inputtype1.SelectedIndex = 0 Then
                valore(1) = 0
            End If
            If i = 1 And Cmb_inputtype1.SelectedIndex = 1 Then
                valore(1) = 1
            End If
            If i = 2 And Cmb_inputtype2.SelectedIndex = 0 Then
                valore(2) = 0
            End If
            If i = 2 And Cmb_inputtype2.SelectedIndex = 1 Then
                valore(2) = 1
            End If
            If i = 3 And Cmb_inputtype3.SelectedIndex = 0 Then
                valore(3) = 0
            End If
            If i = 3 And Cmb_inputtype3.SelectedIndex = 1 Then
                valore(3) = 1
            End If
            If i = 4 And Cmb_inputtype4.SelectedIndex = 0 Then
                valore(4) = 0
            End If
            If i = 4 And Cmb_inputtype4.SelectedIndex = 1 Then
                valore(4) = 1
            End If
            If i = 5 And Cmb_inputtype5.SelectedIndex = 0 Then
                valore(5) = 0
            End If
            If i = 5 And Cmb_inputtype5.SelectedIndex = 1 Then
                valore(5) = 1
            End If
            If i = 6 And Cmb_inputtype6.SelectedIndex = 0 Then
                valore(6) = 0
            End If
            If i = 6 And Cmb_inputtype6.SelectedIndex = 1 Then
                valore(6) = 1
            End If
            If i = 7 And Cmb_inputtype7.SelectedIndex = 0 Then
                valore(7) = 0
            End If
            If i = 7 And Cmb_inputtype7.SelectedIndex = 1 Then
                valore(7) = 1
            End If
        Next i

        ' Type 0 allows 0 to 20000 inclusive, and any other type allows 0 to 10000. For example,
        ' 15000 passes on a type 0 channel and fails on a type 1 channel.
        If valore(canale) = 0 Then
            If valore_cont_out > 20000 Or valore_cont_out < 0 Then
                controllo_uscita = False
                ' For the DAT3011 and DAT3012, channels 4 and 5 are reported to the user as 0 and
                ' 1. canale is passed ByVal, so the renumbering only changes the message text, and
                ' it is applied only in the 0 to 20000 branch.
                If (dispositivo.disp = "DAT3011" Or dispositivo.disp = "DAT3012") And canale = 4 Then
                    canale = 0
                End If
                If (dispositivo.disp = "DAT3011" Or dispositivo.disp = "DAT3012") And canale = 5 Then
                    canale = 1
                End If

                If lingua_i = True Then
                    MsgBox("Errore canale " & canale & " : il valore deve essere compreso tra 0 e 20000", MsgBoxStyle.Exclamation)
                ElseIf lingua_e = True Then
                    MsgBox("Error channel" & canale & " : the value must be included between 0 and 20000", MsgBoxStyle.Exclamation)
                ElseIf lingua_f = True Then
                    MsgBox("Erreur sur le canal" & canale & " : la valeur doit être comprise entre 0 et 20000", MsgBoxStyle.Exclamation)
                End If
            Else
                controllo_uscita = True
            End If
        Else
            If valore_cont_out > 10000 Or valore_cont_out < 0 Then
                controllo_uscita = False
                If lingua_i = True Then
                    MsgBox("Errore canale " & canale & " : il valore deve essere compreso tra 0 e 10000", MsgBoxStyle.Exclamation)
                ElseIf lingua_e = True Then
                    MsgBox("Error channel" & canale & " : the value must be included  between 0 and 10000", MsgBoxStyle.Exclamation)
                ElseIf lingua_f = True Then
                    MsgBox("Erreur sur le canal" & canale & " : la valeur doit être comprise entre 0 et 10000", MsgBoxStyle.Exclamation)
                End If
            Else
                controllo_uscita = True
            End If
        End If


        Return controllo_uscita

    End Function
    ''' <summary>
    ''' Copies channel 0's input type to the other channel combos. Channel 1 is always set, channels
    ''' 2 and 3 are set for four- or eight-channel models, and channels 4 to 7 only for
    ''' eight-channel models.
    ''' </summary>
    Private Sub Set_uguale_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Set_uguale.Click
        Dim info_setauguale As Byte

        ' The index is held in a Byte, so channel 0 needs a selection; an index of -1 cannot be
        ' converted to Byte and raises an overflow error.
        info_setauguale = Cmb_inputtype0.SelectedIndex
        Cmb_inputtype1.SelectedIndex = info_setauguale
        If dispositivo.n_analog_i = 4 Or dispositivo.n_analog_o = 4 Or dispositivo.n_analog_i = 8 Or dispositivo.n_analog_o = 8 Then
            Cmb_inputtype2.SelectedIndex = info_setauguale
            Cmb_inputtype3.SelectedIndex = info_setauguale

        End If
        If dispositivo.n_analog_i = 8 Or dispositivo.n_analog_o = 8 Then
            Cmb_inputtype4.SelectedIndex = info_setauguale
            Cmb_inputtype5.SelectedIndex = info_setauguale
            Cmb_inputtype6.SelectedIndex = info_setauguale
            Cmb_inputtype7.SelectedIndex = info_setauguale

        End If


        ' On the DAT2016 and DAT2014 the second unit selector follows the first, but only when
        ' both are visible.
        If dispositivo.disp = "DAT2016" Or dispositivo.disp = "DAT2014" Then
            If cmb_sel_grado.Visible = True Then
                Dim info_setaugualegrado As Byte
                info_setaugualegrado = cmb_sel_grado.SelectedIndex
                If cmb_sel_grado_ch1.Visible = True Then
                    cmb_sel_grado_ch1.SelectedIndex = info_setaugualegrado
                End If
            End If
        End If

    End Sub

    Private Sub Scale_B_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Scale_B.Click
        ' The window is shown owned by Form1 and only while hidden, so repeated clicks do not open
        ' it again.
        If Not Scalatura.Visible Then
            Scalatura.Show(Form1)
        End If
    End Sub

    ''' <summary>
    ''' Opens the calibration window only after three guards, each of which shows a message and
    ''' exits. The guards reject models with no test apparatus, the P variants (to be calibrated as
    ''' a similar 10000-series model), and serial ports named COM3, COM4, COM5, COM6 or COM8.
    ''' </summary>
    Private Sub Enable_tar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Enable_tar.Click
        If dispositivo.disp = "DAT10148" Or dispositivo.disp = "DAT10188" Then
            MsgBox("Apparato di test al momento non esistente", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If dispositivo.disp = "DAT3016-P" Or dispositivo.disp = "DAT3018-P" Then
            MsgBox("Tarare come un modello simile della serie 10000", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Form1.SerialPort1.PortName = "COM3" Or Form1.SerialPort1.PortName = "COM4" Or Form1.SerialPort1.PortName = "COM5" Or Form1.SerialPort1.PortName = "COM6" Or Form1.SerialPort1.PortName = "COM8" Then

            MsgBox("Attenzione collegare il dispositivo su una porta COM differente da 3,4,5,6 e 8", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' Same show-if-hidden pattern as the scaling button, again owned by Form1.
        If Not Taratura.Visible Then
            Taratura.Show(Form1)
        End If
    End Sub
End Class
