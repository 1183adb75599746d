' Reads a Modbus device from two form buttons: one runs a single poll, and the other switches
' between idle and a continuous loop that calls the single-poll handler again and again. The two
' handlers share form fields: stop_misura ends the loop, abilita_tcp picks TCP or the serial port,
' and the lingua flags pick the message language. A poll sets its flags and calls inizializza. It
' checks the address and the port, then calls crea_comando, and then either the serial path or
' invia_tcp, followed by riempimento_campi.
Imports System.IO.Ports
Imports System.Threading
Partial Public Class Device
    Inherits System.Windows.Forms.Form

    Public Sub button_single_poll_Click(sender As System.Object, e As System.EventArgs) Handles button_single_poll.Click
        ' Any runtime error jumps to errHandler at the end, so the sub just returns without any
        ' message.
        On Error GoTo errHandler

        ' Scale_B follows dispositivo.scalatura, while evento_scalatura is cleared in both
        ' branches.
        If (dispositivo.scalatura) Then
            evento_scalatura = False
            Scale_B.Enabled = True
        Else
            evento_scalatura = False
            Scale_B.Enabled = False
        End If
        device_send = True
        terminale_send = False
        problema = False
        inizializza()
        ' For these two models, leggi_in_3011 makes a first read with function code 4 before the
        ' common read below. This branch has its own address and port checks, and they return
        ' early.
        If dispositivo.disp = "DAT3011" Or dispositivo.disp = "DAT3012" Then


            comando.funzion_ter = 4


            identifica_dispositivo()
            ' Modbus slave addresses run from 1 to 247, so an address of 0 or 248 shows the
            ' message and stops the poll.
            If comando.indirizzo_ter < 1 Or comando.indirizzo_ter > 247 Then
                If lingua_i = True Then
                    MsgBox("Errore: indirizzo deve essere incluso tra 1 e 247", vbExclamation)
                ElseIf lingua_e = True Then
                    MsgBox("Error: address must be from 1 up to 247", vbExclamation)
                ElseIf lingua_f = True Then
                    MsgBox("Erreur: l'adresse doit être comprise entre 1 et 247", vbExclamation)
                End If
                stop_misura = True
                Exit Sub
            End If
            If abilita_tcp = False AndAlso Modbus.Form1.SerialPort1.IsOpen = False Then
                If lingua_i = True Then
                    MsgBox("Porta Com non aperta", vbInformation)
                ElseIf lingua_e = True Then
                    MsgBox("Port not open", vbInformation)
                ElseIf lingua_f = True Then
                    MsgBox("Port non ouvert", vbInformation)
                End If
                stop_misura = True
                Exit Sub
            End If
            leggi_in_3011()
            Call delay(30)
        End If
        comando.funzion_ter = 4


        identifica_dispositivo()
        If comando.indirizzo_ter < 1 Or comando.indirizzo_ter > 247 Then
            If lingua_i = True Then
                MsgBox("Errore: indirizzo deve essere incluso tra 1 e 247", vbExclamation)
            ElseIf lingua_e = True Then
                MsgBox("Error: address must be from 1 up to 247", vbExclamation)
            ElseIf lingua_f = True Then
                MsgBox("Erreur: l'adresse doit être comprise entre 1 et 247", vbExclamation)
            End If

            ' Besides stopping the loop, this path restores the menu, the localized caption and
            ' both buttons that continuous mode disabled.
            stop_misura = True
            Modbus.Form1.MenuStrip1.Enabled = True
            If lingua_i = True Then
                Button_continuos.Text = "Lettura ciclica"

            ElseIf lingua_e = True Then
                Button_continuos.Text = "Continuos Read"
            ElseIf lingua_f = True Then
                Button_continuos.Text = "Lecture continue"

            End If
            Button_continuos.Enabled = True
            button_single_poll.Enabled = True
            Exit Sub
        End If

        If (abilita_tcp = False AndAlso Modbus.Form1.SerialPort1.IsOpen = False) Then
            If lingua_i = True Then
                MsgBox("Porta Com non aperta", vbInformation)

            ElseIf lingua_e = True Then
                MsgBox("Port not open", vbInformation)

            ElseIf lingua_f = True Then
                MsgBox("Port non ouvert", vbInformation)

            End If


            stop_misura = True
            Exit Sub
        End If
        ' problema was set False at the start of this sub, so a True here can only come from one
        ' of the calls made since then.
        If problema Then Exit Sub
        crea_comando()

        ' On serial, the fields are filled only when no parity error was flagged. The flag is then
        ' reset so the next poll starts clear. The TCP branch sends comando.vettore_crc, then
        ' calls seriale and fills the fields without that check.
        If abilita_tcp = False Then
            seriale()
            If errore_parita = False Then
                'riempimento del campo
                riempimento_campi() 'call per riempimento campi interfaccia grafica
            Else
                errore_parita = False
                Exit Sub
            End If
        Else
            invia_tcp(comando.vettore_crc)

            seriale()
            riempimento_campi()
        End If
errHandler:
    End Sub


    Private Sub Button_continuos_Click(sender As Object, e As System.EventArgs) Handles Button_continuos.Click
        On Error GoTo errHandler

        device_send = True
        terminale_send = False
        problema = False

        ' The port check is skipped while the caption is "Stop", so the loop can still be stopped
        ' after the port closes.
        If (abilita_tcp = False AndAlso Modbus.Form1.SerialPort1.IsOpen = False AndAlso Button_continuos.Text <> "Stop") Then
            If lingua_i = True Then
                MsgBox("Porta Com non aperta", vbInformation)

            ElseIf lingua_e = True Then
                MsgBox("Port not open", vbInformation)

            ElseIf lingua_f = True Then
                MsgBox("Port non ouvert", vbInformation)

            End If


            stop_misura = True
            Exit Sub
        End If

        button_single_poll.Enabled = False
        ' The caption holds the state: any of the three localized captions means idle, and "Stop"
        ' means running.
        If Button_continuos.Text = "Continuos Read" Or Button_continuos.Text = "Lettura ciclica" Or Button_continuos.Text = "Lecture continue" Then
            stop_misura = False
            Modbus.Form1.MenuStrip1.Enabled = False
            Button_continuos.Text = "Stop"
            button_single_poll.Enabled = False
            Modbus.Form1.Chiudi_com.Enabled = True


        ElseIf Button_continuos.Text = "Stop" Then

            stop_misura = True
            Modbus.Form1.MenuStrip1.Enabled = True
            If lingua_i = True Then
                Button_continuos.Text = "Lettura ciclica"

            ElseIf lingua_e = True Then
                Button_continuos.Text = "Continuos Read"
            ElseIf lingua_f = True Then
                Button_continuos.Text = "Lecture continue"

            End If

            button_single_poll.Enabled = True

            Modbus.Form1.Chiudi_com.Enabled = True

        End If
        ' The loop runs on the UI thread and polls about every 500 ms. DoEvents lets a Stop click
        ' run a nested call of this handler, which sets stop_misura True and so ends this loop.
        While stop_misura = False
            Application.DoEvents()
            Thread.Sleep(500)
            Call button_single_poll_Click(Me, EventArgs.Empty)
        End While
errHandler:
    End Sub

End Class
