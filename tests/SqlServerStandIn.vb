' The SQL Server stand-in (stubs/sqlserver-standin.sh) for the test classes of the collection
' "SqlServer": started once on a free port with a data folder of its own, stopped at the end.
' The adapters read My.Settings.DatabaseConnectionString when they first connect, so the classes
' that change it share this collection and none runs beside another.
Imports System.IO
Imports PC_Trace

<CollectionDefinition("SqlServer")>
Public Class SqlServerCollection
    Implements ICollectionFixture(Of SqlServerStandIn)
End Class

Public Class SqlServerStandIn
    Implements IDisposable

    Public Shared ReadOnly Root As String = FindRoot()
    Private ReadOnly server As Process
    Private ReadOnly dataDir As String
    Public ReadOnly Port As Integer

    Private Shared Function FindRoot() As String
        Dim dir As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until File.Exists(Path.Combine(dir.FullName, "stubs", "sqlserver-standin.sh"))
            dir = dir.Parent
        Loop
        Return dir.FullName
    End Function

    Public Sub New()
        ' The program runs on one thread, in the culture of its language: every test thread takes it,
        ' since the data sets read their filters' dates in the culture they were made in.
        Dim language As New Globalization.CultureInfo(PC_Trace.My.LanguagesProperties.Languages.Current.Code)
        Globalization.CultureInfo.DefaultThreadCurrentCulture = language
        Globalization.CultureInfo.DefaultThreadCurrentUICulture = language
        Threading.Thread.CurrentThread.CurrentCulture = language
        Threading.Thread.CurrentThread.CurrentUICulture = language
        dataDir = Path.Combine(Path.GetTempPath(), "pctrace-sql-" & Guid.NewGuid().ToString("N"))
        Dim free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        free.Start()
        Port = CType(free.LocalEndpoint, Net.IPEndPoint).Port
        free.Stop()
        Dim script As String = Path.Combine(Root, "stubs", "sqlserver-standin.sh")
        server = Process.Start(New ProcessStartInfo("bash", """" & script & """ " & Port & " """ & dataDir & """") With {
            .UseShellExecute = False, .RedirectStandardOutput = True})
        ' It prints one line once it listens (after building itself when needed).
        Dim line As String
        Do
            line = server.StandardOutput.ReadLine()
        Loop Until line Is Nothing OrElse line.Contains("listening")
        Assert.True(line IsNot Nothing, "the SQL Server stand-in did not start")
    End Sub

    ''' <summary>
    ''' Points the program at a new database of the stand-in, with the tables of DatabaseManagement:
    ''' its connection string for now, and its remote-database settings for FormMain's next start.
    ''' </summary>
    Public Sub UseNewDatabase(name As String)
        Dim settings = PC_Trace.My.Settings
        settings.RemoteDatabaseEnabled = True
        settings.RemoteServerSQL = "127.0.0.1," & Port
        settings.RemoteDatabaseName = name
        settings.RemoteDatabaseUser = "pctrace"
        settings.RemoteDatabasePassword = "pctrace"
        settings("DatabaseConnectionString") = "Data Source=127.0.0.1," & Port &
            ";Initial Catalog=" & name & ";User ID=pctrace;Password=pctrace"
        Dim database As New DatabaseManagement
        database.CreateTables()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        server.Kill()
        server.WaitForExit()
        Directory.Delete(dataDir, True)
    End Sub
End Class
