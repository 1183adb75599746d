Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
<Assembly: TestCollectionOrderer("Modbus.Tests.AvvioPrima", "Modbus.Tests")>

''' <summary>
''' Runs AvvioTests first: it sees the program as it starts, before any other test chose a language.
''' </summary>
Public Class AvvioPrima
    Implements ITestCollectionOrderer
    Public Function OrderTestCollections(ByVal collezioni As IEnumerable(Of Xunit.Abstractions.ITestCollection)) As IEnumerable(Of Xunit.Abstractions.ITestCollection) Implements ITestCollectionOrderer.OrderTestCollections
        Return collezioni.OrderBy(Function(c) If(c.DisplayName.Contains("AvvioTests"), 0, 1)).ToList()
    End Function
End Class

''' <summary>
''' Runs the program through its own start (the VB application framework) on one UI thread, where
''' its default form instances live, and lets the tests act on it there. A MsgBox that shows is
''' closed with its default button and its text is kept for the test.
''' </summary>
Friend Module Harness

    Private ui_form As Form

    ''' <summary>
    ''' The program's default form instances (Forms.Form1, Forms.Device...); use them on the UI thread only.
    ''' </summary>
    Public ReadOnly Property Forms As Modbus.My.MyProject.MyForms
        Get
            Return Modbus.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Starts the program once per test run and waits for its start form.
    ''' </summary>
    Public Sub StartProgram()
        If ui_form IsNot Nothing Then Return
        ' The runner changes the working directory; Mono opens COMn there.
        If Environment.GetEnvironmentVariable("MODBUS_RUN_DIR") <> "" Then Environment.CurrentDirectory = Environment.GetEnvironmentVariable("MODBUS_RUN_DIR")
        Dim t As New Thread(Sub() Modbus.My.MyProject.Application.Run(New String() {}))
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        Dim limite = Now.AddSeconds(60)
        Do While ui_form Is Nothing
            If Now > limite Then Throw New TimeoutException("the start form did not show")
            Thread.Sleep(100)
            ui_form = Aperte().FirstOrDefault(Function(f) TypeOf f Is Modbus.Introduzione AndAlso f.IsHandleCreated)
        Loop
    End Sub

    Private Function Aperte() As List(Of Form)
        Try
            Return Application.OpenForms.Cast(Of Form)().ToList()
        Catch ex As InvalidOperationException
            Return New List(Of Form)
        End Try
    End Function

    ''' <summary>
    ''' Runs azione on the UI thread and returns the texts of the message boxes it showed.
    ''' </summary>
    Public Function Ui(ByVal azione As Action, Optional ByVal secondi As Integer = 120) As List(Of String)
        StartProgram()
        Dim messaggi As New List(Of String)
        Dim chiusi As New HashSet(Of Form)
        Dim ar = ui_form.BeginInvoke(azione)
        Dim limite = Now.AddSeconds(secondi)
        Do Until ar.IsCompleted
            ChiudiMessaggi(messaggi, chiusi)
            Thread.Sleep(30)
            If Now > limite Then Throw New TimeoutException("UI action still running; messages: " & String.Join(" | ", messaggi))
        Loop
        ui_form.EndInvoke(ar)
        Return messaggi
    End Function

    ''' <summary>
    ''' Runs funzione on the UI thread and returns its value.
    ''' </summary>
    Public Function UiGet(Of T)(ByVal funzione As Func(Of T)) As T
        Dim valore As T
        Ui(Sub() valore = funzione())
        Return valore
    End Function

    Private Sub ChiudiMessaggi(ByVal messaggi As List(Of String), ByVal chiusi As HashSet(Of Form))
        For Each f In Aperte()
            If Not f.GetType().Name.Contains("MessageBox") OrElse Not f.Visible Then Continue For
            Dim testo = f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).
                Where(Function(c) c.FieldType Is GetType(String) AndAlso c.Name.Contains("text")).
                Select(Function(c) CStr(c.GetValue(f))).FirstOrDefault()
            If testo Is Nothing Then testo = f.Text
            If Not chiusi.Add(f) Then Continue For
            messaggi.Add(testo)
            Dim mb = f
            mb.BeginInvoke(Sub()
                               Dim b = TryCast(mb.AcceptButton, Button)
                               If b Is Nothing Then b = mb.Controls.OfType(Of Button)().FirstOrDefault()
                               If b IsNot Nothing Then b.PerformClick() Else mb.Close()
                           End Sub)
            Thread.Sleep(100)
        Next
    End Sub

    ''' <summary>
    ''' Raises Click on a control that has no PerformClick (picture boxes, labels, radio buttons).
    ''' </summary>
    Public Sub Clicca(ByVal c As Control)
        c.GetType().GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Chooses English on the start form (with the generic port list), opens Form1's port on the
    ''' stand-in module (TCP 127.0.0.1:502, or RTU on COM1 at 9600 8N1) and opens the model.
    ''' </summary>
    Public Sub OpenModel(ByVal identificatore As Integer, Optional ByVal tcp As Boolean = True)
        Ui(Sub()
               If Not Forms.Form1.Visible Then
                   Forms.Introduzione.Chk_porte.Checked = False
                   Forms.Introduzione.engl.PerformClick()
               End If
           End Sub)
        Ui(Sub()
               Dim f = Forms.Form1
               If f.Chiudi_com.Enabled Then f.Chiudi_com.PerformClick()
               f.porta.SelectedItem = If(tcp, "TCP-IP", "COM1")
               If tcp Then
                   f.Txt_ip.Text = "127.0.0.1"
                   f.txt_port.Text = "502"
               Else
                   f.tipo_modbus.SelectedIndex = 0
                   f.vel_porta.SelectedItem = "9600"
               End If
               f.Apri_porta.PerformClick()
               f.ricarica_form(CByte(identificatore))
           End Sub)
    End Sub

    ''' <summary>
    ''' Modbus TCP client to the stand-in module, to arrange and check its registers and coils.
    ''' </summary>
    Public NotInheritable Class Slave
        Private Sub New()
        End Sub

        Private Shared Function Scambia(ByVal unit As Byte, ByVal pdu() As Byte) As Byte()
            Using c As New TcpClient("127.0.0.1", 502)
                Dim s = c.GetStream()
                s.ReadTimeout = 3000
                Dim req = New Byte() {0, 1, 0, 0, CByte((pdu.Length + 1) >> 8), CByte((pdu.Length + 1) And 255), unit}.Concat(pdu).ToArray()
                s.Write(req, 0, req.Length)
                Dim head(6) As Byte
                Leggi(s, head)
                Dim body((head(4) * 256 + head(5)) - 2) As Byte
                Leggi(s, body)
                If body(0) >= 128 Then Throw New InvalidOperationException("exception reply " & body(1))
                Return body
            End Using
        End Function

        Private Shared Sub Leggi(ByVal s As NetworkStream, ByVal buf() As Byte)
            Dim n = 0
            Do While n < buf.Length
                Dim r = s.Read(buf, n, buf.Length - n)
                If r = 0 Then Throw New InvalidOperationException("connection closed")
                n += r
            Loop
        End Sub

        Public Shared Function ReadRegs(ByVal unit As Byte, ByVal start As Integer, ByVal count As Integer) As Integer()
            Dim b = Scambia(unit, {3, CByte(start >> 8), CByte(start And 255), 0, CByte(count)})
            Return Enumerable.Range(0, count).Select(Function(i) b(2 + 2 * i) * 256 + b(3 + 2 * i)).ToArray()
        End Function

        Public Shared Sub WriteRegs(ByVal unit As Byte, ByVal start As Integer, ByVal ParamArray values() As Integer)
            Dim pdu As New List(Of Byte) From {16, CByte(start >> 8), CByte(start And 255), 0, CByte(values.Length), CByte(values.Length * 2)}
            For Each v In values
                pdu.Add(CByte((v >> 8) And 255))
                pdu.Add(CByte(v And 255))
            Next
            Scambia(unit, pdu.ToArray())
        End Sub

        Public Shared Function ReadCoils(ByVal unit As Byte, ByVal start As Integer, ByVal count As Integer) As Boolean()
            Dim b = Scambia(unit, {1, CByte(start >> 8), CByte(start And 255), 0, CByte(count)})
            Return Enumerable.Range(0, count).Select(Function(i) (b(2 + i \ 8) And (1 << (i Mod 8))) <> 0).ToArray()
        End Function

        Public Shared Sub WriteCoils(ByVal unit As Byte, ByVal start As Integer, ByVal ParamArray values() As Boolean)
            Dim dati((values.Length + 7) \ 8 - 1) As Byte
            For i = 0 To values.Length - 1
                If values(i) Then dati(i \ 8) = CByte(dati(i \ 8) Or (1 << (i Mod 8)))
            Next
            Scambia(unit, New Byte() {15, CByte(start >> 8), CByte(start And 255), 0, CByte(values.Length), CByte(dati.Length)}.Concat(dati).ToArray())
        End Sub
    End Class

End Module
