' SqlServerStandIn: a stand-in for Microsoft SQL Server, used only for running and testing PC Trace
' on machines where SQL Server cannot run. It is not a database server for real use.
'
' It listens on 127.0.0.1:PORT, speaks the part of SQL Server's TDS protocol (7.4, no encryption)
' that the managed System.Data.SqlClient of Mono uses, and hands the SQL on to SQLite: one SQLite
' file per database in DATADIR. Only the T-SQL forms that PC Trace sends and SQLite lacks are
' rewritten (see SqlDatabase.vb).
'
' Usage: mono SqlServerStandIn.exe PORT DATADIR        (or stubs/sqlserver-standin.sh PORT DATADIR)
' Set STANDIN_TRACE=1 to print every statement on standard error.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program

    Friend Trace As Boolean = Environment.GetEnvironmentVariable("STANDIN_TRACE") = "1"

    Function Main(args As String()) As Integer
        Dim port As Integer
        If args.Length < 2 OrElse Not Integer.TryParse(args(0), port) Then
            Console.Error.WriteLine("usage: SqlServerStandIn.exe PORT DATADIR")
            Return 2
        End If
        Dim catalog As New DatabaseCatalog(IO.Path.GetFullPath(args(1)))
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SqlServerStandIn listening on 127.0.0.1:" & port & ", databases in " & catalog.DataDir)
        Dim spid As Integer = 51
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            client.NoDelay = True
            Dim session As New TdsSession(client, catalog, spid)
            spid += 1
            Dim worker As New Thread(AddressOf session.Run)
            worker.IsBackground = True
            worker.Start()
        Loop
    End Function

End Module
