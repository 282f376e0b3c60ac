' The device stand-in (stubs/devices-standin.sh) for the test classes that talk to scales and
' scanners: started on a free port with state and serial folders of its own, stopped at the end.
' Each class fixture below it names the devices it needs.
Imports System.IO

Public MustInherit Class DevicesStandIn
    Implements IDisposable

    Public ReadOnly Port As Integer
    ''' <summary>Where the serial ptys COM1.. are, when the fixture asked for them.</summary>
    Public ReadOnly SerialDir As String
    Private ReadOnly root As String = Path.Combine(Path.GetTempPath(), "pctrace-devices-" & Guid.NewGuid().ToString("N"))

    Protected Sub New(scales As Integer, scanners As Integer, serial As Boolean)
        SerialDir = Path.Combine(root, "serial")
        Dim free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        free.Start()
        Port = CType(free.LocalEndpoint, Net.IPEndPoint).Port
        free.Stop()
        Dim args As New List(Of String) From {"start", "--port", Port.ToString(), "--scales", scales.ToString(), "--scanners", scanners.ToString(),
                                              "--owner", Process.GetCurrentProcess().Id.ToString()}
        If serial Then args.AddRange({"--serial", SerialDir})
        Run(args.ToArray())
    End Sub

    ''' <summary>Runs a command of the stand-in's script and returns what it printed (its errors go to the test output).</summary>
    Public Function Run(ParamArray args As String()) As String
        Dim info As New ProcessStartInfo("sh", """" & Path.Combine(SqlServerStandIn.Root, "stubs", "devices-standin.sh") & """ """ & String.Join(""" """, args) & """") With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        info.EnvironmentVariables("DEVICES_STATE") = Path.Combine(root, "state")
        Using p As Process = Process.Start(info)
            Dim output As String = p.StandardOutput.ReadToEnd()
            Assert.True(p.WaitForExit(180000), "devices-standin.sh " & String.Join(" ", args) & " did not end")
            Assert.True(p.ExitCode = 0, "devices-standin.sh " & String.Join(" ", args) & ": " & output)
            Return output
        End Using
    End Function

    ''' <summary>What the stand-in logged: the frames it received and answered.</summary>
    Public Function Log() As String
        Return File.ReadAllText(Path.Combine(root, "state", "standin.log"))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Run("stop")
        Directory.Delete(root, True)
    End Sub
End Class

''' <summary>Scales 1 and 2 over TCP on 127.0.0.1/2.</summary>
Public Class ScalesStandIn
    Inherits DevicesStandIn

    Public Sub New()
        MyBase.New(2, 0, False)
    End Sub
End Class
