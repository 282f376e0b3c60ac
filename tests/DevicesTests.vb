' The device links (SerialConnection, NetworkConnection) against the device stand-in. The tests
' start it themselves (stubs/devices-standin.sh, on a free port with its own state and serial
' folders) and stop it at the end. The serial tests need the pty shim in this process:
'   LD_PRELOAD=$(stubs/devices-standin.sh shim) xvfb-run -a dotnet test tests/PCTrace.Tests.vbproj
Imports System.Collections.Concurrent
Imports System.IO
Imports System.IO.Ports
Imports PC_Trace

''' <summary>
''' Each test gets a new instance of this class, so the events queue is its own, while the StandIn
''' fixture process is shared by every test here. Each test's handlers write "kind address value"
''' into that queue, so one string comparison checks the event's kind, its sender's address and its
''' payload together.
''' </summary>
Public Class DevicesTests
    Implements IClassFixture(Of DevicesTests.StandIn)

    ''' <summary>
    ''' These delimit frames. The links get EOT as EndOfString, so each EOT is expected to close
    ''' exactly one DataReceived event.
    ''' </summary>
    Private Const STX As Char = ChrW(2), ETX As Char = ChrW(3), EOT As Char = ChrW(4)

    ''' <summary>Scale 1 and scanner 10, over TCP and over the serial ptys.</summary>
    Public Class StandIn
        Inherits DevicesStandIn

        Public Sub New()
            ' One scale, one scanner and the serial ptys, which the serial tests open as COM1 and
            ' COM10 under SerialDir.
            MyBase.New(1, 1, True)
        End Sub
    End Class

    Private ReadOnly devices As StandIn
    ''' <summary>
    ''' Link events may be raised on threads other than the test's. The BlockingCollection lets
    ''' NextEvent take them in the order they were added.
    ''' </summary>
    Private ReadOnly events As New BlockingCollection(Of String)

    Public Sub New(fixture As StandIn)
        devices = fixture
    End Sub

    ''' <summary>
    ''' Waits up to 10 seconds for the next event and fails the test if none comes, rather than
    ''' hanging.
    ''' </summary>
    Private Function NextEvent() As String
        Dim e As String = Nothing
        Assert.True(events.TryTake(e, 10000), "no event from the link")
        Return e
    End Function

    ''' <summary>
    ''' Builds STX payload ETX checksum EOT with the link's own checksum. For example, payload "AB"
    ''' gives STX AB ETX "03" EOT.
    ''' </summary>
    Private Function Frame(payload As String) As String
        Return STX & payload & ETX & New NetworkConnection().Checksum(payload) & EOT
    End Function

    ''' <summary>
    ''' /proc/self/maps lists the libraries mapped into this process, so the shim appears there only
    ''' when LD_PRELOAD loaded it.
    ''' </summary>
    Private Sub SerialLinkNeedsTheShim()
        Assert.True(File.ReadAllText("/proc/self/maps").Contains("libptyshim"),
                    "Mono's SerialPort cannot open a pty without the shim: run with LD_PRELOAD=$(stubs/devices-standin.sh shim)")
    End Sub

    <Fact>
    Public Sub NetworkConnectionReportsItsStatusAndOneFramePerEvent()
        Dim link As New NetworkConnection()
        AddHandler link.ConnectionChange, Sub(a, c) events.Add("status " & a & " " & c)
        AddHandler link.DataReceived, Sub(a, d) events.Add("data " & a & " " & d)
        AddHandler link.ErrorMessage, Sub(a, m) events.Add("error " & a & " " & m)
        link.EndOfString = EOT
        ' Status is expected to go 1 then 2 on connecting and 0 after Disconnect, and the test
        ' asserts that order.
        link.Connect("127.0.0.1", devices.Port, 0)
        Assert.Equal("status 127.0.0.1 1", NextEvent())
        Assert.Equal("status 127.0.0.1 2", NextEvent())

        ' The ten free-text lines come back to back; each must be an event of its own.
        link.Write(Frame("RTALL"))
        ' n.ToString("000") pads to three digits, so the frames read RT001 to RT010, each payload
        ' ending in two tabs.
        For n As Integer = 1 To 10
            Assert.Equal("data 127.0.0.1 " & Frame("RT" & n.ToString("000") & vbTab & vbTab), NextEvent())
        Next

        link.Disconnect()
        Assert.Equal("status 127.0.0.1 0", NextEvent())
        Assert.Equal(0, link.Status)
    End Sub

    <Fact>
    Public Sub SerialConnectionRaisesOneFramePerEventUnderThePortNameItWasGiven()
        SerialLinkNeedsTheShim()
        Dim link As New SerialConnection()
        AddHandler link.ConnectionChange, Sub(a, c) events.Add("status " & a & " " & c)
        AddHandler link.DataReceived, Sub(a, d) events.Add("data " & a & " " & d)
        AddHandler link.ErrorMessage, Sub(a, m) events.Add("error " & a & " " & m)
        ' FormMain disconnects every link on closing, opened or not.
        link.Disconnect()
        ' On a link that was never opened, Disconnect still raises a status event, with an empty
        ' address, hence the two spaces.
        Assert.Equal("status  0", NextEvent())

        Dim port As String = Path.Combine(devices.SerialDir, "COM1")
        link.EndOfString = EOT
        link.Connect(port, 9600, Parity.None, 8, StopBits.One, Handshake.None, 1000)
        ' Status is already 2 when Connect returns, before the status events are taken from the
        ' queue.
        Assert.Equal(2, link.Status)
        Assert.Equal(port, link.CurrentPort)
        Assert.Equal("status " & port & " 1", NextEvent())
        Assert.Equal("status " & port & " 2", NextEvent())

        ' Sets scale 1's next weighing before the M request is written, so the reply carries these
        ' values.
        devices.Run("weigh", "1", "1.250", "0.020")
        link.Write(STX & "M" & EOT)
        link.Write(Frame("RTALL"))
        Dim weighing As String = NextEvent()
        Assert.StartsWith("data " & port & " " & STX & "MS  1.250  0.020", weighing)
        ' The first EOT must be the event's last character, so the weighing reply is not merged
        ' with the RTALL frames that follow it.
        Assert.Equal(weighing.IndexOf(EOT), weighing.Length - 1)
        For n As Integer = 1 To 10
            Assert.Equal("data " & port & " " & Frame("RT" & n.ToString("000") & vbTab & vbTab), NextEvent())
        Next

        link.Disconnect()
        Assert.Equal("status " & port & " 0", NextEvent())
        Assert.Equal(0, link.Status)
        link.Write(STX & "N" & EOT)
        ' Writing after Disconnect raises ErrorMessage under the port's name, not an exception in
        ' the test.
        Assert.StartsWith("error " & port & " ", NextEvent())
    End Sub

    <Fact>
    Public Sub SerialConnectionCarriesScannerLinesBothWays()
        SerialLinkNeedsTheShim()
        Dim link As New SerialConnection()
        AddHandler link.DataReceived, Sub(a, d) events.Add("data " & a & " " & d)
        Dim port As String = Path.Combine(devices.SerialDir, "COM10")
        ' Scanner lines end in CR, not EOT, so the link splits events on CR here.
        link.EndOfString = ControlChars.Cr
        link.Connect(port)
        Assert.Equal(2, link.Status)

        devices.Run("scan", "10", "200012301250?")
        Assert.Equal("data " & port & " 2000123012506" & vbCr, NextEvent())
        ' The accepted-read answer FormMain sends with RemoteValidation 1 ends with ESC[7q CR.
        link.Write("000000002AAA" & ChrW(6) & ChrW(27) & "[6q" & ChrW(27) & "[7q" & vbCr)
        Dim shown As String = String.Empty
        ' The answer reaches the scanner asynchronously, so its state is polled up to 50 times,
        ' 100 ms apart, before the final assertion.
        For i As Integer = 1 To 50
            shown = devices.Run("show", "10")
            If shown.Contains("received: accepted") Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Contains("received: accepted", shown)
        link.Disconnect()
    End Sub

End Class
