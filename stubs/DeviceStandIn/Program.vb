' DeviceStandIn: a stand-in for the scales and barcode scanners PC Trace talks to (a test aid for
' this machine, not part of the program). Device k (k = Devices row ID + 1) listens on TCP at
' 127.0.0.k:<TcpPort>; scales are 1..9, scanners 10..13. A scale answers the program's frames
' (STX payload [ETX checksum] EOT) from its own state, kept in <state>/device<k>.txt so that the
' weighing counter and what the program wrote survive a restart. A scanner sends the CR-ended
' lines given to it with "scan" and logs the validation strings the program sends back.
' The serial path reaches the same listeners through socat (stubs/devices-standin.sh).
'
'   DeviceStandIn serve [--port 2101] [--scales 9] [--scanners 4] [--state DIR] [--prefix BARCODE] [--owner PID]
'   DeviceStandIn [--state DIR] weigh <k> [net [tare]]        take a weighing (counter + 1)
'   DeviceStandIn [--state DIR] set <k> net=1.250 tare=0.020 stable=1 plu=1 cust=0 price= qty=1 user= program=02
'   DeviceStandIn [--state DIR] scan <k> <barcode>           "?" = GS1 check digit, <GS> = group separator
'   DeviceStandIn [--state DIR] barcode <k> <code>           the scale sends <prefix><code>
'   DeviceStandIn [--state DIR] show <k> | stop
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module Program

    Private stateDir As String = Path.Combine(AppContext.BaseDirectory, "state")
    Private ReadOnly devices As New Dictionary(Of Integer, Device)
    Friend barcodePrefix As String = "BARCODE"

    Function Main(args As String()) As Integer
        Dim rest As New List(Of String)
        Dim opt As New Dictionary(Of String, String)
        For i As Integer = 0 To args.Length - 1
            If args(i).StartsWith("--") AndAlso i + 1 < args.Length Then
                opt(args(i).Substring(2)) = args(i + 1) : i += 1
            Else
                rest.Add(args(i))
            End If
        Next
        If opt.ContainsKey("state") Then stateDir = Path.GetFullPath(opt("state"))
        If opt.ContainsKey("prefix") Then barcodePrefix = opt("prefix")
        If rest.Count = 0 Then Console.Error.WriteLine("usage: see the head of Program.vb") : Return 2
        If rest(0) = "serve" Then
            ' --owner PID: the stand-in ends with that process (a test run that dies leaves nothing behind).
            If opt.ContainsKey("owner") Then
                Dim owner As Process = Process.GetProcessById(CInt(opt("owner")))
                StartThread(Sub()
                                owner.WaitForExit()
                                Environment.Exit(0)
                            End Sub)
            End If
            Serve(CInt(If(opt.ContainsKey("port"), opt("port"), "2101")), CInt(If(opt.ContainsKey("scales"), opt("scales"), "9")),
                  CInt(If(opt.ContainsKey("scanners"), opt("scanners"), "4")))
            Return 0
        End If
        ' Any other command goes to the running stand-in through its control socket.
        Try
            Using client As New TcpClient()
                client.Connect(IPAddress.Loopback, CInt(File.ReadAllText(Path.Combine(stateDir, "control.port"))))
                Dim stream As NetworkStream = client.GetStream()
                Dim line As Byte() = Encoding.UTF8.GetBytes(String.Join(vbTab, rest) & vbLf)
                stream.Write(line, 0, line.Length)
                Dim answer As String = New StreamReader(stream, Encoding.UTF8).ReadToEnd()
                Console.Write(answer)
                Return If(answer.StartsWith("error"), 1, 0)
            End Using
        Catch ex As Exception
            Console.Error.WriteLine("stand-in not reachable (" & stateDir & "): " & ex.Message)
            Return 1
        End Try
    End Function

    Private Sub Serve(port As Integer, scales As Integer, scanners As Integer)
        Encoding.RegisterProvider(CodePagesEncodingProvider.Instance)
        Directory.CreateDirectory(stateDir)
        Dim numbers As New List(Of Integer)
        For k As Integer = 1 To Math.Min(scales, 9) : numbers.Add(k) : Next
        For k As Integer = 10 To 9 + Math.Min(scanners, 4) : numbers.Add(k) : Next
        For Each k As Integer In numbers
            Dim dev As New Device(k, k >= 10, Path.Combine(stateDir, "device" & k & ".txt"))
            devices(k) = dev
            Dim listener As New TcpListener(IPAddress.Parse("127.0.0." & k), port)
            listener.Start()
            StartThread(Sub()
                            Do
                                Dim client As TcpClient = listener.AcceptTcpClient()
                                client.NoDelay = True
                                StartThread(Sub() dev.Serve(client))
                            Loop
                        End Sub)
        Next
        Dim control As New TcpListener(IPAddress.Loopback, 0)
        control.Start()
        File.WriteAllText(Path.Combine(stateDir, "control.port"), CType(control.LocalEndpoint, IPEndPoint).Port.ToString())
        Console.WriteLine("stand-in ready: scales " & scales & ", scanners " & scanners & " on 127.0.0.k:" & port & ", state " & stateDir)
        Do
            Using client As TcpClient = control.AcceptTcpClient()
                Dim stream As NetworkStream = client.GetStream()
                Dim answer As String
                Try
                    answer = Command(New StreamReader(stream, Encoding.UTF8).ReadLine().Split(ChrW(9)))
                Catch ex As Exception
                    answer = "error: " & ex.Message & vbLf
                End Try
                Dim bytes As Byte() = Encoding.UTF8.GetBytes(answer)
                stream.Write(bytes, 0, bytes.Length)
                If answer = "stopped" & vbLf Then Exit Do
            End Using
        Loop
        File.Delete(Path.Combine(stateDir, "control.port"))
    End Sub

    Friend Sub StartThread(work As ThreadStart)
        Dim t As New Thread(work) With {.IsBackground = True}
        t.Start()
    End Sub

    Private Function Command(a As String()) As String
        If a(0) = "stop" Then Return "stopped" & vbLf
        Dim dev As Device = Nothing
        If a.Length < 2 OrElse Not devices.TryGetValue(CInt(a(1)), dev) Then Return "error: no such device" & vbLf
        Select Case a(0)
            Case "weigh"
                If a.Length > 2 Then dev.Put("net", a(2))
                If a.Length > 3 Then dev.Put("tare", a(3))
                Return "weighing " & dev.Weigh() & vbLf
            Case "set"
                For i As Integer = 2 To a.Length - 1
                    Dim kv As String() = a(i).Split("="c, 2)
                    If kv.Length = 2 Then dev.Put(kv(0), kv(1))
                Next
                Return dev.Show()
            Case "scan"
                Return "sent " & dev.SendToClients(Barcode(String.Join(" ", a, 2, a.Length - 2)) & vbCr) & vbLf
            Case "barcode"
                Return "sent " & dev.SendToClients(ChrW(2) & barcodePrefix & String.Join(" ", a, 2, a.Length - 2) & ChrW(4)) & vbLf
            Case "show"
                Return dev.Show()
        End Select
        Return "error: unknown command " & a(0) & vbLf
    End Function

    ''' <summary>Barcode text as typed: "?" becomes the GS1 check digit of the (up to 13) digits before it.</summary>
    Private Function Barcode(text As String) As String
        text = text.Replace("<GS>", ChrW(29))
        Dim sb As New StringBuilder
        For Each c As Char In text
            If c = "?"c Then
                Dim sum As Integer = 0, weight As Integer = 3, i As Integer = sb.Length - 1
                While i >= 0 AndAlso Char.IsDigit(sb(i)) AndAlso sb.Length - i <= 13
                    sum += weight * (AscW(sb(i)) - 48) : weight = 4 - weight : i -= 1
                End While
                sb.Append(ChrW(48 + (10 - sum Mod 10) Mod 10))
            Else
                sb.Append(c)
            End If
        Next
        Return sb.ToString()
    End Function

End Module
