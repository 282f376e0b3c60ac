Imports System.IO.Ports
Imports System.Threading

''' <summary>
''' Serial link to one device, with the same events as NetworkConnection. The port name given
''' to Connect ("COM3") is the one every event reports, since FormMain finds the device by it.
''' </summary>
Public Class SerialConnection

    ''' <summary>
    ''' The comparisons in this class rely on this order: DISCONNECTED &lt; CONNECTING &lt;
    ''' CONNECTED.
    ''' </summary>
    Private Const DISCONNECTED As Integer = 0
    Private Const CONNECTING As Integer = 1
    Private Const CONNECTED As Integer = 2

    Private readThread As Thread
    Private port As SerialPort

    Private strPort As String
    Private connectionStatus As Integer
    Private sendData As New Queue(Of KeyValuePair(Of DateTime, String))
    Private endChar As Char

    Public Event DataReceived(ByVal port As String, ByVal data As String)
    Public Event ConnectionChange(ByVal port As String, ByVal connection As Integer)
    Public Event ErrorMessage(ByVal port As String, ByVal message As String)

    Public Sub Connect(ByVal portName As String, Optional ByVal baudRate As Integer = 9600, Optional ByVal parity As Parity = Parity.None,
                       Optional ByVal dataBits As Integer = 8, Optional ByVal stopBits As StopBits = StopBits.One,
                       Optional ByVal handshake As Handshake = Handshake.None, Optional ByVal timeout As Integer = 1000)
        ' A call is ignored only when already CONNECTED. Opening a port is quick, so the attempt
        ' is made here and its result reported before returning.
        If connectionStatus < CONNECTED Then
            If endChar = ControlChars.NullChar Then endChar = Chr(4)
            SyncLock sendData : sendData.Clear() : End SyncLock
            strPort = portName
            connectionStatus = CONNECTING
            RaiseEvent ConnectionChange(strPort, connectionStatus)
            Try
                If Not port Is Nothing AndAlso port.IsOpen Then port.Close()
            Catch : End Try
            Try
                ' Mono opens the name as a path, so "COM3" is the file COM3 in the working folder.
                port = New SerialPort(portName, baudRate, parity, dataBits, stopBits) With {
                    .Handshake = handshake, .ReadTimeout = timeout, .WriteTimeout = timeout}
                port.Open()
                connectionStatus = CONNECTED
                ' The port is read on its own thread, since Mono's SerialPort raises no
                ' DataReceived; from here on the events come from that thread.
                readThread = New Thread(AddressOf doRead) With {.IsBackground = True}
                readThread.Start(port)
            Catch ex As Exception
                connectionStatus = DISCONNECTED
                RaiseEvent ErrorMessage(strPort, ex.Message)
            End Try
            RaiseEvent ConnectionChange(strPort, connectionStatus)
        End If
    End Sub

    Public Sub Disconnect()
        ' Also reports DISCONNECTED when the port was never opened. The reader stops by itself
        ' once the status is no longer CONNECTED.
        SyncLock sendData : sendData.Clear() : End SyncLock
        connectionStatus = DISCONNECTED
        RaiseEvent ConnectionChange(strPort, connectionStatus)
        Try
            If Not port Is Nothing AndAlso port.IsOpen Then port.Close()
        Catch : End Try
    End Sub

    Public Sub Write(ByVal command As String)
        ' The command goes out from the reader thread about 100 ms later, in the order written.
        If connectionStatus = CONNECTED Then
            SyncLock sendData : sendData.Enqueue(New KeyValuePair(Of DateTime, String)(Now.AddMilliseconds(100), command)) : End SyncLock
        Else
            RaiseEvent ErrorMessage(strPort, MyTranslationManager.tr("Porta chiusa") & ". " & MyTranslationManager.tr("Impossibile trasmettere sulla porta") & "...")
        End If
    End Sub

    Public ReadOnly Property Status() As Integer
        Get
            Return connectionStatus
        End Get
    End Property

    Public ReadOnly Property CurrentPort() As String
        Get
            Return strPort
        End Get
    End Property

    Public Property EndOfString() As Char
        Get
            Return endChar
        End Get
        Set(ByVal value As Char)
            endChar = value
        End Set
    End Property

    Private Sub doRead(ByVal obj As Object)
        Dim serial As SerialPort = DirectCast(obj, SerialPort)
        ' Sending and receiving use the same encoding as NetworkConnection.
        Dim decoder As System.Text.Decoder = System.Text.Encoding.Default.GetDecoder()
        Dim strData As String = String.Empty

        While connectionStatus = CONNECTED AndAlso serial Is port
            Try
                Dim command As String = Nothing
                SyncLock sendData
                    If sendData.Count > 0 AndAlso sendData.Peek().Key <= Now Then command = sendData.Dequeue().Value
                End SyncLock
                If Not command Is Nothing Then
                    Dim data As Byte() = System.Text.Encoding.Default.GetBytes(command)
                    serial.Write(data, 0, data.Length)
                End If

                Dim count As Integer = serial.BytesToRead
                If count > 0 Then
                    Dim rcv(count - 1) As Byte
                    count = serial.Read(rcv, 0, count)
                    Dim chars(decoder.GetCharCount(rcv, 0, count) - 1) As Char
                    decoder.GetChars(rcv, 0, count, chars, 0)
                    strData &= New String(chars)
                Else
                    Thread.Sleep(1)
                End If

                ' Every complete message is raised on its own, end marker included; with an end
                ' marker of NullChar whatever arrived is raised as it is.
                If endChar <> ControlChars.NullChar Then
                    While strData.Contains(endChar)
                        Dim packData As String = strData.Substring(0, strData.IndexOf(endChar) + 1)
                        strData = strData.Remove(0, packData.Length)
                        RaiseEvent DataReceived(strPort, packData)
                    End While
                ElseIf strData.Length > 0 Then
                    RaiseEvent DataReceived(strPort, strData)
                    strData = String.Empty
                End If
            Catch ex As Exception
                ' A failure after Disconnect (port closed under the reader) is not reported.
                If connectionStatus = CONNECTED AndAlso serial Is port Then
                    RaiseEvent ErrorMessage(strPort, MyTranslationManager.tr("Connessione interrotta") & " !  " & ex.Message)
                    Disconnect()
                End If
                Exit While
            End Try
        End While
    End Sub

End Class
