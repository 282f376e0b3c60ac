' Keeps one TCP or UDP link to an address and port on background threads, and reports what happens
' through events. Connect resets the state and starts StartConnection. StartConnection waits for
' ConnectToClient, which pings and then opens the socket, and on success starts the doRead loop.
' Write only queues text in sendData under sendLock, and doRead is the only code that transmits
' it. doRead also collects incoming bytes, raises DataReceived for each piece ended by endChar,
' and probes the peer after 10 seconds of silence. Any failure ends the loop and calls Disconnect.
Imports System.Net.Sockets
Imports System.Threading

Public Class NetworkConnection

    ''' <summary>
    ''' Mode codes. Connect and the Mode setter accept only these two values.
    ''' </summary>
    Private Const TCP As Integer = 0
    Private Const UDP As Integer = 1

    ''' <summary>
    ''' Status codes are ordered, so checks such as "&lt; CONNECTED" and "&gt; DISCONNECTED" can
    ''' compare them.
    ''' </summary>
    Private Const DISCONNECTED As Integer = 0
    Private Const CONNECTING As Integer = 1
    Private Const CONNECTED As Integer = 2

    Private readThread As Thread

    Private tcpServer As TcpClient
    Private udpServer As UdpClient

    Private connectionMode As Integer
    Private strAddress As String
    Private intPort As Integer
    Private connectionStatus As Integer
    ''' <summary>
    ''' Outgoing text waiting to be sent. SendCommand appends to it and doRead empties it, both
    ''' while holding sendLock.
    ''' </summary>
    Private sendData As String
    Private ReadOnly sendLock As New Object
    ''' <summary>
    ''' Connect replaces NullChar with Chr(4). If NullChar is set after Connect, doRead raises each
    ''' received chunk whole instead of splitting it.
    ''' </summary>
    Private endChar As Char

    Public Event DataReceived(ByVal address As String, ByVal data As String)
    Public Event ConnectionChange(ByVal address As String, ByVal connection As Integer)
    Public Event ErrorMessage(ByVal address As String, ByVal message As String)

    ''' <summary>
    ''' Runs only while the status is DISCONNECTED or CONNECTING, and returns at once;
    ''' StartConnection reports the result later. A typeConnection other than 0 or 1 (the default is
    ''' -1) keeps the current mode, and that mode falls back to TCP unless it is UDP.
    ''' </summary>
    Public Sub Connect(ByVal address As String, Optional ByVal port As Integer = 2101, Optional ByVal typeConnection As Integer = -1)
        If connectionStatus < CONNECTED Then
            If typeConnection = TCP Or typeConnection = UDP Then connectionMode = typeConnection
            If connectionMode <> UDP Then connectionMode = TCP
            If endChar = ControlChars.NullChar Then endChar = Chr(4)
            sendData = String.Empty
            connectionStatus = CONNECTING
            RaiseEvent ConnectionChange(address, connectionStatus)
            ' Errors from closing the previous clients are ignored, so a broken old socket cannot
            ' stop the reconnect.
            Try
                If Not tcpServer Is Nothing Then tcpServer.Close()
            Catch : End Try
            Try
                If Not udpServer Is Nothing Then udpServer.Close()
            Catch : End Try
            strAddress = address
            intPort = port
            Dim thread As New Thread(AddressOf StartConnection) With {.IsBackground = True}
            thread.Start()
        End If
    End Sub

    ''' <summary>
    ''' When the reader thread is alive and this call comes from another thread, that thread is
    ''' aborted. At the end of doRead, when the reader calls this itself, the status is only
    ''' reported. If no reader was ever started, readThread.IsAlive throws, and the Catch reports
    ''' DISCONNECTED without closing the clients.
    ''' </summary>
    Public Sub Disconnect()
        sendData = String.Empty
        Try
            If readThread.IsAlive AndAlso Not Thread.CurrentThread Is readThread Then
                connectionStatus = DISCONNECTED
                RaiseEvent ConnectionChange(strAddress, connectionStatus)
                readThread.Abort()
            Else
                connectionStatus = DISCONNECTED
                RaiseEvent ConnectionChange(strAddress, connectionStatus)
            End If

            If Not tcpServer Is Nothing Then tcpServer.Close()
            If Not udpServer Is Nothing Then udpServer.Close()
        Catch ex As Exception
            connectionStatus = DISCONNECTED
            RaiseEvent ConnectionChange(strAddress, connectionStatus)
        End Try
    End Sub

    ''' <summary>
    ''' Each call starts its own thread. The order in which two quick calls add their text to
    ''' sendData is therefore not guaranteed.
    ''' </summary>
    Public Sub Write(ByVal command As String)
        Dim sendThread As New Thread(AddressOf SendCommand)
        sendThread.Start(command)
    End Sub

    ''' <summary>
    ''' XORs the character codes and returns the result as two uppercase hex digits, high nibble
    ''' first. For example, "Z" is 90: the low nibble 10 gives 58, and adding 7 gives 65, "A"; the
    ''' high nibble 5 gives "5"; the result is "5A". An empty string gives "00".
    ''' </summary>
    Public Function Checksum(ByVal check As String) As String
        Dim ttotal As Integer = 0
        Dim govar As Integer
        Dim goin As Integer
        Dim trasf As Integer
        For goin = 1 To check.Length
            ttotal = ttotal Xor Asc(check(goin - 1))
        Next

        govar = (ttotal And (15)) + 48
        If govar > 57 Then govar = 7 + govar
        trasf = ((ttotal And (240)) / 16) + 48
        If trasf > 57 Then trasf = 7 + trasf

        Return Chr(trasf) & Chr(govar)
    End Function

    ''' <summary>
    ''' An invalid value leaves the mode unchanged. While connecting or connected, a real change
    ''' disconnects and then reconnects to the same address and port. Connect is called without
    ''' typeConnection, so it keeps the new connectionMode.
    ''' </summary>
    Public Property Mode() As Integer
        Get
            Return connectionMode
        End Get
        Set(ByVal value As Integer)
            If value <> TCP And value <> UDP Then value = connectionMode
            If connectionStatus > DISCONNECTED Then
                If value <> connectionMode Then
                    Disconnect()
                    connectionMode = value
                    Connect(strAddress, intPort)
                End If
            Else
                connectionMode = value
            End If
        End Set
    End Property

    Public Property EndOfString() As Char
        Get
            Return endChar
        End Get
        Set(ByVal value As Char)
            endChar = value
        End Set
    End Property

    ''' <summary>
    ''' Setting 0 disconnects. Any other value reconnects using the stored address and port.
    ''' </summary>
    Public Property Status() As Integer
        Get
            Return connectionStatus
        End Get
        Set(ByVal value As Integer)
            If value = DISCONNECTED Then
                Disconnect()
            Else
                Connect(strAddress, intPort)
            End If
        End Set
    End Property

    ''' <summary>
    ''' While active, Connect stores the new address as part of reconnecting. While disconnected,
    ''' the address is only stored.
    ''' </summary>
    Public Property CurrentAddress() As String
        Get
            Return strAddress
        End Get
        Set(ByVal value As String)
            If value <> strAddress Then
                If connectionStatus > DISCONNECTED Then
                    Disconnect()
                    Connect(value, intPort)
                Else
                    strAddress = value
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Any exception from the ping counts as an unreachable host.
    ''' </summary>
    Private Function PingToAddress(ByVal addr As String, ByVal timeOut As Integer) As Boolean
        Try
            If My.Computer.Network.Ping(addr, timeOut) Then Return True Else Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Checks every 100 ms whether ConnectToClient has finished, calling Application.DoEvents while
    ''' it waits. The final status is raised whether or not the connection succeeded.
    ''' </summary>
    Private Sub StartConnection()
        Dim connectThread As New Thread(AddressOf ConnectToClient) With {.IsBackground = True}
        connectThread.Start()
        While connectThread.IsAlive
            Thread.Sleep(100)
            Application.DoEvents()
        End While

        If connectionStatus = CONNECTED Then
            Try
                ' Stops the old reader. On the first connection readThread is Nothing, and the
                ' exception this throws is ignored.
                If readThread.IsAlive Then readThread.Abort()
            Catch : End Try
            readThread = New Thread(AddressOf doRead) With {.IsBackground = True}
            readThread.Start()
        End If

        RaiseEvent ConnectionChange(strAddress, connectionStatus)
    End Sub

    ''' <summary>
    ''' The host must answer a ping within 5000 ms before any socket is opened, for TCP and for UDP
    ''' alike. A failed Connect leaves the status DISCONNECTED and sends its message through
    ''' ErrorMessage.
    ''' </summary>
    Private Sub ConnectToClient()
        Try
            If PingToAddress(strAddress, 5000) = True Then
                If connectionMode = TCP Then
                    Dim client As New TcpClient
                    client.Connect(strAddress, intPort)
                    tcpServer = client
                ElseIf connectionMode = UDP Then
                    Dim client As New UdpClient
                    client.Connect(strAddress, intPort)
                    udpServer = client
                End If
                connectionStatus = CONNECTED
            Else
                connectionStatus = DISCONNECTED
                RaiseEvent ErrorMessage(strAddress, MyTranslationManager.tr("Impossibile connettersi all'indirizzo specificato") & "...")
            End If
        Catch ex As Exception
            connectionStatus = DISCONNECTED
            RaiseEvent ErrorMessage(strAddress, ex.Message)
        End Try
    End Sub

    Private Sub SendCommand(ByVal str As Object)
        ' The command is only stored; the reader loop sends it. A second Write before the loop
        ' runs is appended after the first.
        If connectionStatus > CONNECTING Then
            Thread.Sleep(100)
            SyncLock sendLock
                sendData &= CStr(str)
            End SyncLock
        Else
            RaiseEvent ErrorMessage(strAddress, MyTranslationManager.tr("Porta chiusa") & ". " & MyTranslationManager.tr("Impossibile trasmettere sulla porta") & "...")
        End If
    End Sub

    ''' <summary>
    ''' Each pass takes about 1 ms. It sends any queued text, reads whatever bytes are already
    ''' available, raises at most one packet, and checks how long the peer has been silent.
    ''' </summary>
    Private Sub doRead()
        Dim timeOnConnection As DateTime = Now
        Dim strData As String = String.Empty

        If connectionMode = TCP Then tcpServer.Client.ReceiveTimeout = 1000
        If connectionMode = UDP Then udpServer.Client.ReceiveTimeout = 1000

        While True
            Thread.Sleep(1)

            Dim data As Byte()
            ' The text is copied and cleared under the lock, so text that SendCommand appends
            ' during the send is kept for the next pass.
            SyncLock sendLock
                data = System.Text.Encoding.Default.GetBytes(sendData)
                If data.Length > 0 Then sendData = String.Empty
            End SyncLock
            If data.Length > 0 Then
                Try
                    If connectionMode = TCP Then
                        tcpServer.Client.Send(data)
                    ElseIf connectionMode = UDP Then
                        udpServer.Client.Send(data)
                    End If
                Catch ex As Exception
                    RaiseEvent ErrorMessage(strAddress, ex.Message)
                    Exit While
                End Try
            End If

            Dim rcvArray As Byte() = Nothing
            Try
                If connectionMode = TCP Then
                    ' The buffer is sized to Available. With nothing pending, rcv(-1) is an empty
                    ' array, so Receive is not called and the loop never blocks on a read.
                    Dim rcv(tcpServer.Client.Available - 1) As Byte
                    If rcv.Length > 0 Then
                        tcpServer.Client.Receive(rcv)
                        timeOnConnection = Now
                        rcvArray = rcv
                    End If
                ElseIf connectionMode = UDP Then
                    Dim rcv(udpServer.Client.Available - 1) As Byte
                    If rcv.Length > 0 Then
                        ' Receive reads one datagram, and the buffer is then cut down to the byte
                        ' count it returned.
                        Dim count As Integer = udpServer.Client.Receive(rcv)
                        ReDim Preserve rcv(count - 1)
                        timeOnConnection = Now
                        rcvArray = rcv
                    End If
                End If
            Catch ex As Exception
                RaiseEvent ErrorMessage(strAddress, ex.Message)
                Exit While
            End Try

            If Not rcvArray Is Nothing Then strData &= System.Text.Encoding.Default.GetString(rcvArray, 0, rcvArray.Length)

            ' Only one packet is raised per pass, and it keeps its terminator. For example, with
            ' "AB" & Chr(4) & "CD" buffered, "AB" & Chr(4) is raised and "CD" waits for more
            ' bytes.
            If strData.Length > 0 Then
                If endChar <> ControlChars.NullChar Then
                    If strData.Contains(endChar) Then
                        Dim packData As String = strData.Substring(0, strData.IndexOf(endChar) + 1)
                        strData = strData.Remove(0, packData.Length)
                        RaiseEvent DataReceived(strAddress, packData)
                    End If
                Else
                    RaiseEvent DataReceived(strAddress, strData)
                    strData = String.Empty
                End If
            End If

            ' timeOnConnection moves forward on every receive and on every successful probe. After
            ' 10 seconds of silence the host must answer a 1000 ms ping, and then one zero byte is
            ' sent as a probe.
            If Now > timeOnConnection.AddSeconds(10) Then
                If PingToAddress(strAddress, 1000) Then
                    Dim isDisconnect As Boolean
                    Try
                        If connectionMode = TCP Then
                            tcpServer.Client.Send((New Byte() {0}))
                            ' Poll waits 10 microseconds; a readable result with no data pending
                            ' ends the loop as a lost connection.
                            isDisconnect = tcpServer.Client.Poll(10, SelectMode.SelectRead) AndAlso tcpServer.Client.Available = 0
                        Else
                            udpServer.Client.Send((New Byte() {0}))
                            isDisconnect = udpServer.Client.Poll(10, SelectMode.SelectRead) AndAlso udpServer.Client.Available = 0
                        End If
                        If isDisconnect Then
                            RaiseEvent ErrorMessage(strAddress, MyTranslationManager.tr("Connessione interrotta") & " !  " & MyTranslationManager.tr("Impossibile trovare l'indirizzo specificato") & "...")
                            Exit While
                        Else
                            ' The probe found the link alive, so the next probe comes another 10
                            ' seconds later.
                            timeOnConnection = Now
                        End If
                    Catch ex As Exception
                        RaiseEvent ErrorMessage(strAddress, ex.Message)
                        Exit While
                    End Try
                Else
                    RaiseEvent ErrorMessage(strAddress, MyTranslationManager.tr("Connessione interrotta") & " !  " & MyTranslationManager.tr("Impossibile trovare l'indirizzo specificato") & "...")
                    Exit While
                End If
            End If
        End While

        ' Every Exit While reaches this call. It runs on the reader thread, so Disconnect does not
        ' abort the thread; it closes the clients and raises DISCONNECTED.
        Disconnect()
    End Sub

End Class
