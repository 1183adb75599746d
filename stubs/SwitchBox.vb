' Stands in for: the switch unit on COM9 (Taratura.Switch, Test_switch). Lines ended by CRLF, no
' replies: "rout:close (@bnn)" closes and "rout:open (@bnn)" opens channel nn of bank b; the closed
' channels are kept as "bnn" numbers in ascending order under key "chiusi".
'   mono Stubs.exe switchbox [PORT=5009] [CONTROLPORT=6009]
Imports System.Collections.Generic
Imports System.IO

Module SwitchBox

    Private chiusi As New SortedSet(Of Integer)

    Public Sub Avvia(ByVal args() As String)
        Strumento.Avvia(args, 5009, AddressOf Linea, "chiusi", "")
    End Sub

    Private Sub Linea(ByVal s As Stream)
        Do
            Dim riga As String = LeggiRiga(s)
            If riga Is Nothing Then Return
            Dim inizio As Integer = riga.IndexOf("(@")
            If inizio < 0 OrElse Not riga.EndsWith(")") Then
                Console.WriteLine("switchbox: unknown: " & riga)
                Continue Do
            End If
            Dim canale As Integer = CInt(riga.Substring(inizio + 2, riga.Length - inizio - 3))
            SyncLock chiusi
                If riga.StartsWith("rout:close ") Then
                    chiusi.Add(canale)
                ElseIf riga.StartsWith("rout:open ") Then
                    chiusi.Remove(canale)
                Else
                    Console.WriteLine("switchbox: unknown: " & riga)
                End If
                Scrivi("chiusi", String.Join(",", chiusi))
            End SyncLock
        Loop
    End Sub

End Module
