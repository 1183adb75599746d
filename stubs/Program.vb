' Stands in for: nothing by itself. It starts one of the stand-ins in this folder by name:
'   mono stubs/bin/Debug/net48/Stubs.exe NAME args...
' Each stand-in lives in its own file; add a Case line here for a new one.
Module Program

    Sub Main(ByVal args() As String)
        If args.Length = 0 Then
            Console.Error.WriteLine("usage: Stubs.exe NAME args...")
            Environment.Exit(2)
        End If

        Select Case args(0).ToLowerInvariant()
            Case "modbus"
                ModbusSlave.Avvia(args)
            Case "calys"
                Calys.Avvia(args)
            Case "microcal"
                Microcal.Avvia(args)
            Case "additel"
                Additel.Avvia(args)
            Case "multimetro"
                Multimetro.Avvia(args)
            Case "alimentatore"
                Alimentatore.Avvia(args)
            Case "switchbox"
                SwitchBox.Avvia(args)
            Case "msc"
                Msc.Avvia(args)
            Case Else
                Console.Error.WriteLine("unknown stand-in: " & args(0))
                Environment.Exit(2)
        End Select
    End Sub

End Module
