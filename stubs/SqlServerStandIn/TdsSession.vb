' SqlServerStandIn (stand-in for SQL Server, used only for running and testing PC Trace here):
' one client connection. Reads TDS messages (PRELOGIN, LOGIN7, SQL batch, RPC sp_executesql,
' attention), runs them through SqlDatabase and answers with TDS tokens (LOGINACK, ENVCHANGE,
' COLMETADATA, TABNAME, COLINFO, ROW, DONE, DONEINPROC, DONEPROC, RETURNSTATUS, ERROR).
Imports System.Globalization
Imports System.IO
Imports System.Net.Sockets
Imports System.Numerics
Imports System.Text

''' <summary>
''' Stands in for the server side of one SQL Server client connection. Run reads whole TDS messages,
''' possibly spread over several packets, and dispatches them by type. Each reply is built in a
''' TdsWriter and sent as one message, split into packets of the size agreed at login. SQL batches
''' and sp_executesql calls both end in Execute, which hands each statement to SqlDatabase and turns
''' its results into TDS tokens. TdsReader decodes the RPC parameters.
''' </summary>
Friend Class TdsSession

    ' Collation announced at login and sent with every NVARCHAR column: LCID 0x0409,
    ' SQL_Latin1_General_CP1_CI_AS (sort id 52). The client needs it for string parameters.
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Private Shared ReadOnly Ansi As Encoding = GetAnsi()

    Private ReadOnly client As TcpClient
    Private ReadOnly net As NetworkStream
    Private ReadOnly catalog As DatabaseCatalog
    Private ReadOnly spid As Integer
    Private packetSize As Integer = 4096

    ' Session state (reset when a pooled connection is reused).
    Friend Database As SqlDatabase
    Friend LoginDatabase As String = "master"
    Friend FmtOnly As Boolean
    Friend BrowseInfo As Boolean
    Friend LastIdentity As Object = DBNull.Value

    Friend Sub New(client As TcpClient, catalog As DatabaseCatalog, spid As Integer)
        Me.client = client
        Me.net = client.GetStream()
        Me.catalog = catalog
        Me.spid = spid
    End Sub

    Private Shared Function GetAnsi() As Encoding
        Try
            Return Encoding.GetEncoding(1252)
        Catch
            Return Encoding.GetEncoding(28591)
        End Try
    End Function

    Friend Sub Run()
        Try
            Do
                Dim type, status As Integer
                Dim msg As Byte() = ReadMessage(type, status)
                If msg Is Nothing Then Exit Do
                ' Status 0x08/0x10: the pool hands this connection to a new user; reset the session.
                If (status And &H18) <> 0 Then ResetSession()
                Select Case type
                    Case &H12 : SendPrelogin()
                    Case &H10 : Login(msg)
                    Case &H1 : Batch(msg)
                    Case &H3 : Rpc(msg)
                    Case &H6
                        Dim w As New TdsWriter
                        w.Done(&HFD, &H20, 0, 0)
                        Send(w)
                    Case Else
                        Dim w As New TdsWriter
                        w.ErrorToken(40000, "The stand-in does not support TDS message type " & type & ".", 16)
                        w.Done(&HFD, 2, 0, 0)
                        Send(w)
                End Select
            Loop
        Catch ex As IOException
        Catch ex As ObjectDisposedException
        Catch ex As Exception
            Console.Error.WriteLine("session " & spid & ": " & ex.ToString())
        Finally
            client.Close()
        End Try
    End Sub

    Private Sub ResetSession()
        Database = catalog.Open(LoginDatabase, True)
        FmtOnly = False
        BrowseInfo = False
        LastIdentity = DBNull.Value
    End Sub

#Region "Packets"

    Private Function ReadMessage(ByRef type As Integer, ByRef status As Integer) As Byte()
        Dim body As New MemoryStream
        Dim first As Boolean = True
        Dim header(7) As Byte
        Do
            If Not ReadExact(header, 8) Then Return Nothing
            Dim length As Integer = (CInt(header(2)) << 8) Or header(3)
            If first Then type = header(0) : status = header(1) : first = False
            Dim data(length - 9) As Byte
            If length > 8 AndAlso Not ReadExact(data, length - 8) Then Return Nothing
            body.Write(data, 0, length - 8)
            If (header(1) And 1) <> 0 Then Return body.ToArray()
        Loop
    End Function

    Private Function ReadExact(buffer As Byte(), count As Integer) As Boolean
        Dim done As Integer = 0
        While done < count
            Dim n As Integer = net.Read(buffer, done, count - done)
            If n <= 0 Then Return False
            done += n
        End While
        Return True
    End Function

    ' Sends the writer's bytes as one tabular-result message, cut into packets of the agreed size.
    Private Sub Send(w As TdsWriter, Optional type As Integer = &H4)
        Dim data As Byte() = w.Buf.ToArray()
        Dim chunk As Integer = packetSize - 8
        Dim offset As Integer = 0
        Dim packetId As Integer = 1
        Do
            Dim n As Integer = Math.Min(chunk, data.Length - offset)
            Dim last As Boolean = offset + n >= data.Length
            Dim packet(n + 7) As Byte
            packet(0) = CByte(type)
            packet(1) = CByte(If(last, 1, 0))
            packet(2) = CByte((n + 8) >> 8) : packet(3) = CByte((n + 8) And &HFF)
            packet(4) = CByte(spid >> 8) : packet(5) = CByte(spid And &HFF)
            packet(6) = CByte(packetId And &HFF)
            Buffer.BlockCopy(data, offset, packet, 8, n)
            net.Write(packet, 0, packet.Length)
            offset += n
            packetId += 1
            If last Then Exit Do
        Loop
    End Sub

#End Region

#Region "Login"

    Private Sub SendPrelogin()
        ' VERSION, ENCRYPTION = NOT_SUP (so the login and everything after it go in clear),
        ' INSTOPT, THREADID, MARS = off.
        Dim w As New TdsWriter
        Dim options As Integer()() = {New Integer() {0, 26, 6}, New Integer() {1, 32, 1}, New Integer() {2, 33, 1},
                                      New Integer() {3, 34, 0}, New Integer() {4, 34, 1}}
        For Each o In options
            w.B(o(0)) : w.B(o(1) >> 8) : w.B(o(1)) : w.B(o(2) >> 8) : w.B(o(2))
        Next
        w.B(&HFF)
        w.Bytes(New Byte() {15, 0, &H7, &HD0, 0, 0, 2, 0, 0})
        Send(w)
    End Sub

    Private Sub Login(msg As Byte())
        ' Any SQL login is accepted; only the packet size and the database are read.
        Dim requested As Integer = BitConverter.ToInt32(msg, 8)
        If requested >= 512 AndAlso requested <= 32767 Then packetSize = requested
        Dim ib As Integer = BitConverter.ToUInt16(msg, 68)
        Dim cch As Integer = BitConverter.ToUInt16(msg, 70)
        Dim dbName As String = Encoding.Unicode.GetString(msg, ib, cch * 2)
        If dbName = "" Then dbName = "master"
        LoginDatabase = dbName
        ' A database named at login that does not exist yet is created: Mono's SqlClient cannot run
        ' the program's CREATE DATABASE (it needs Integrated Security), see the start script.
        Database = catalog.Open(dbName, True)

        Dim w As New TdsWriter
        w.EnvChange(1, dbName, "master")
        w.EnvChangeBytes(7, Collation)
        Dim ack As New TdsWriter
        ack.B(1)
        ack.Bytes(New Byte() {&H74, 0, 0, &H4})
        ack.BVarChar("Microsoft SQL Server")
        ack.Bytes(New Byte() {15, 0, &H7, &HD0})
        w.B(&HAD) : w.U16(CInt(ack.Buf.Length)) : w.Bytes(ack.Buf.ToArray())
        w.EnvChange(4, packetSize.ToString(CultureInfo.InvariantCulture), "4096")
        w.Done(&HFD, 0, 0, 0)
        Send(w)
    End Sub

#End Region

#Region "Requests"

    Private Sub Batch(msg As Byte())
        Dim start As Integer = SkipAllHeaders(msg)
        Dim text As String = Encoding.Unicode.GetString(msg, start, msg.Length - start)
        Execute(text, New Dictionary(Of String, Object), False)
    End Sub

    Private Shared Function SkipAllHeaders(msg As Byte()) As Integer
        If msg.Length < 4 Then Return 0
        Dim total As Integer = BitConverter.ToInt32(msg, 0)
        Return If(total >= 4 AndAlso total <= msg.Length, total, 0)
    End Function

    Private Sub Rpc(msg As Byte())
        Dim w As New TdsWriter
        Dim statement As String = Nothing
        Dim values As New Dictionary(Of String, Object)
        Try
            Dim r As New TdsReader(msg, SkipAllHeaders(msg))
            Dim nameLength As Integer = r.U16()
            Dim procName As String
            If nameLength = &HFFFF Then
                Dim procId As Integer = r.U16()
                procName = If(procId = 10, "sp_executesql", "#" & procId)
            Else
                procName = r.Uni(nameLength)
            End If
            r.U16() ' option flags
            ' Only sp_executesql runs here and any other name gets error 2812, whereas SQL Server
            ' runs any stored procedure that exists and gives 2812 only for missing ones.
            If Not procName.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
                Throw New SqlFailure(2812, "Could not find stored procedure '" & procName & "'.")
            End If
            Dim index As Integer = 0
            While r.Position < msg.Length AndAlso msg(r.Position) <> &HFF AndAlso msg(r.Position) <> &H80
                Dim name As String = r.Uni(r.B())
                r.B() ' status flags (output parameters are not supported)
                Dim value As Object = ReadParameterValue(r)
                ' The second parameter, the parameter declaration list, is skipped unread, so the
                ' declared types are never applied; SQL Server parses that list and converts each
                ' value to its declared type.
                If index = 0 Then
                    statement = Convert.ToString(value)
                ElseIf index > 1 Then
                    values(name.ToLowerInvariant()) = value
                End If
                index += 1
            End While
            If statement Is Nothing Then Throw New SqlFailure(201, "Procedure 'sp_executesql' expects parameter '@statement', which was not supplied.")
        Catch ex As SqlFailure
            w.ErrorToken(ex.Number, ex.Message, 16)
            w.B(&H79) : w.I32(0)
            w.Done(&HFE, 2, 0, 0)
            Send(w)
            Return
        End Try
        Execute(statement, values, True)
    End Sub

    ' Reads TYPE_INFO and the value of one RPC parameter, as the SQLite value to bind.
    Private Shared Function ReadParameterValue(r As TdsReader) As Object
        Dim type As Integer = r.B()
        Select Case type
            Case &H26, &H68, &H6D, &H6F ' INTN, BITN, FLTN, DATETIMN
                r.B()
                Dim length As Integer = r.B()
                If length = 0 Then Return DBNull.Value
                Return FixedValue(type, r.Take(length))
            Case &H30, &H32, &H34, &H38, &H7F, &H3B, &H3E, &H3D ' fixed-length types
                Dim sizes As New Dictionary(Of Integer, Integer) From {{&H30, 1}, {&H32, 1}, {&H34, 2}, {&H38, 4}, {&H7F, 8}, {&H3B, 4}, {&H3E, 8}, {&H3D, 8}}
                Return FixedValue(type, r.Take(sizes(type)))
            Case &H6A, &H6C ' DECIMALN, NUMERICN
                r.B()
                r.B()
                Dim scale As Integer = r.B()
                Dim length As Integer = r.B()
                If length = 0 Then Return DBNull.Value
                Dim sign As Integer = r.B()
                Dim magnitude As Byte() = r.Take(length - 1)
                Array.Resize(magnitude, magnitude.Length + 1)
                ' DECIMAL and NUMERIC parameters become Double here, while SQL Server keeps them
                ' as exact decimals of the given precision and scale.
                Dim value As Double = CDbl(New BigInteger(magnitude)) / Math.Pow(10, scale)
                Return If(sign = 0, -value, value)
            Case &HE7, &HEF, &HA7, &HAF ' NVARCHAR, NCHAR, VARCHAR, CHAR
                Dim maxLength As Integer = r.U16()
                r.Take(5)
                Dim bytes As Byte() = If(maxLength = &HFFFF, r.Plp(), r.UsBytes())
                If bytes Is Nothing Then Return DBNull.Value
                Return If(type = &HE7 OrElse type = &HEF, Encoding.Unicode.GetString(bytes), Ansi.GetString(bytes))
            Case &HA5, &HAD ' VARBINARY, BINARY
                Dim maxLength As Integer = r.U16()
                Dim bytes As Byte() = If(maxLength = &HFFFF, r.Plp(), r.UsBytes())
                Return If(bytes Is Nothing, CObj(DBNull.Value), bytes)
            Case Else
                Throw New SqlFailure(8016, "The stand-in does not support parameters of TDS type 0x" & type.ToString("X2") & ".")
        End Select
    End Function

    Private Shared Function FixedValue(type As Integer, b As Byte()) As Object
        Select Case type
            Case &H26, &H30, &H34, &H38, &H7F
                Select Case b.Length
                    Case 1 : Return CLng(b(0))
                    Case 2 : Return CLng(BitConverter.ToInt16(b, 0))
                    Case 4 : Return CLng(BitConverter.ToInt32(b, 0))
                    Case Else : Return BitConverter.ToInt64(b, 0)
                End Select
            Case &H68, &H32
                Return CLng(If(b(0) <> 0, 1, 0))
            Case &H6D, &H3B, &H3E
                Return If(b.Length = 4, CDbl(BitConverter.ToSingle(b, 0)), BitConverter.ToDouble(b, 0))
            Case Else ' DATETIME: days since 1900-01-01 and 1/300 seconds
                Dim time As Double = BitConverter.ToUInt32(b, 4)
                Dim value As Date = New Date(1900, 1, 1).AddDays(BitConverter.ToInt32(b, 0)).AddTicks(CLng(Math.Round(time * 100000 / 3)))
                Return SqlDatabase.FormatDate(value)
        End Select
    End Function

    ' Runs the statements of a batch or of sp_executesql and sends their results. A failing
    ' statement ends the batch with an ERROR token; the connection stays usable.
    Private Sub Execute(text As String, values As Dictionary(Of String, Object), isRpc As Boolean)
        Dim w As New TdsWriter
        Dim pending As Integer() = Nothing ' status, curcmd, count of the last statement's DONE
        Dim doneToken As Integer = If(isRpc, &HFF, &HFD)
        Dim failed As Boolean = False
        Dim flush = Sub()
                        If pending IsNot Nothing Then w.Done(doneToken, pending(0) Or 1, pending(1), pending(2))
                        pending = Nothing
                    End Sub
        Try
            If Database Is Nothing Then Throw New SqlFailure(4060, "No database is open on this connection.")
            ' The first failing statement skips the rest of the batch here; SQL Server carries on
            ' after many statement-level errors, such as constraint violations.
            For Each statement In SqlText.SplitStatements(text)
                If Program.Trace Then Console.Error.WriteLine("[" & spid & "] " & statement)
                Dim result As StatementResult = Database.Execute(Me, statement, values)
                If result Is Nothing Then Continue For
                flush()
                If result.NewDatabase IsNot Nothing Then
                    w.EnvChange(1, result.NewDatabase, Database.Name)
                    Database = catalog.Open(result.NewDatabase, False)
                End If
                If result.Columns IsNot Nothing Then WriteResultSet(w, result)
                pending = {If(result.Count >= 0, &H10, 0), result.CurCmd, CInt(Math.Max(result.Count, 0))}
            Next
        Catch ex As Exception
            flush()
            Dim failure As SqlFailure = TryCast(ex, SqlFailure)
            If failure Is Nothing Then failure = New SqlFailure(50000, ex.Message)
            If Program.Trace Then Console.Error.WriteLine("[" & spid & "] error " & failure.Number & ": " & failure.Message)
            w.ErrorToken(failure.Number, failure.Message, 16)
            pending = {2, 0, 0}
            failed = True
        End Try
        If isRpc Then
            flush()
            w.B(&H79) : w.I32(If(failed, -6, 0))
            w.Done(&HFE, If(failed, 2, 0), &HE0, 0)
        ElseIf pending IsNot Nothing Then
            w.Done(&HFD, pending(0), pending(1), pending(2))
        Else
            w.Done(&HFD, 0, 0, 0)
        End If
        Send(w)
    End Sub

#End Region

#Region "Result sets"

    Private Sub WriteResultSet(w As TdsWriter, result As StatementResult)
        Dim columns As List(Of ColumnInfo) = result.Columns
        w.B(&H81) : w.U16(columns.Count)
        For Each c In columns
            w.I32(0)
            Dim flags As Integer = If(c.Nullable, 1, 0)
            If c.Identity Then
                flags = flags Or &H10
            ElseIf Not c.Expression Then
                flags = flags Or &H8
            End If
            w.U16(flags)
            Select Case c.Kind
                Case "int" : If c.Nullable Then w.B(&H26) : w.B(4) Else w.B(&H38)
                Case "bigint" : If c.Nullable Then w.B(&H26) : w.B(8) Else w.B(&H7F)
                Case "real" : If c.Nullable Then w.B(&H6D) : w.B(4) Else w.B(&H3B)
                Case "float" : If c.Nullable Then w.B(&H6D) : w.B(8) Else w.B(&H3E)
                Case "bit" : If c.Nullable Then w.B(&H68) : w.B(1) Else w.B(&H32)
                Case "datetime" : If c.Nullable Then w.B(&H6F) : w.B(8) Else w.B(&H3D)
                Case "decimal" : w.B(&H6A) : w.B(DecimalLength(c.Precision)) : w.B(c.Precision) : w.B(c.Scale)
                Case Else : w.B(&HE7) : w.U16(If(c.Size < 0, &HFFFF, c.Size * 2)) : w.Bytes(Collation)
            End Select
            w.BVarChar(c.Name)
        Next

        If BrowseInfo Then WriteBrowseInfo(w, columns)

        For Each row In result.Rows
            w.B(&HD1)
            For i As Integer = 0 To columns.Count - 1
                WriteValue(w, columns(i), row(i))
            Next
        Next
    End Sub

    ' TABNAME and COLINFO: the base table and column of each result column, and which are keys
    ' (asked for with SET NO_BROWSETABLE ON, i.e. CommandBehavior.KeyInfo).
    Private Shared Sub WriteBrowseInfo(w As TdsWriter, columns As List(Of ColumnInfo))
        Dim tables As New List(Of String)
        For Each c In columns
            If c.BaseTable <> "" AndAlso Not tables.Contains(c.BaseTable) Then tables.Add(c.BaseTable)
        Next
        Dim t As New TdsWriter
        For Each table In tables
            ' The schema is always written as dbo, while SQL Server sends each table's own schema.
            t.B(2) : t.USVarChar("dbo") : t.USVarChar(table)
        Next
        w.B(&HA4) : w.U16(CInt(t.Buf.Length)) : w.Bytes(t.Buf.ToArray())
        t = New TdsWriter
        For i As Integer = 0 To columns.Count - 1
            Dim c As ColumnInfo = columns(i)
            Dim tableNumber As Integer = tables.IndexOf(c.BaseTable) + 1
            Dim status As Integer = If(tableNumber = 0, &H4, 0) Or If(c.IsKey, &H8, 0)
            Dim different As Boolean = tableNumber > 0 AndAlso c.BaseColumn <> "" AndAlso c.BaseColumn <> c.Name
            If different Then status = status Or &H20
            t.B(i + 1) : t.B(tableNumber) : t.B(status)
            If different Then t.BVarChar(c.BaseColumn)
        Next
        w.B(&HA5) : w.U16(CInt(t.Buf.Length)) : w.Bytes(t.Buf.ToArray())
    End Sub

    Private Shared Function DecimalLength(precision As Integer) As Integer
        If precision <= 9 Then Return 5
        If precision <= 19 Then Return 9
        If precision <= 28 Then Return 13
        Return 17
    End Function

    Private Shared Sub WriteValue(w As TdsWriter, c As ColumnInfo, value As Object)
        Dim isNull As Boolean = value Is Nothing OrElse TypeOf value Is DBNull
        Dim inv As CultureInfo = CultureInfo.InvariantCulture
        If isNull AndAlso Not c.Nullable Then value = If(c.Kind = "datetime", CObj(New Date(1900, 1, 1)), 0) : isNull = False
        Select Case c.Kind
            Case "int", "bigint", "real", "float", "bit", "datetime"
                Dim size As Integer = If(c.Kind = "bigint" OrElse c.Kind = "float" OrElse c.Kind = "datetime", 8, If(c.Kind = "bit", 1, 4))
                If isNull Then w.B(0) : Return
                If c.Nullable Then w.B(size)
                Select Case c.Kind
                    Case "int" : w.I32(Convert.ToInt32(value, inv))
                    Case "bigint" : w.I64(Convert.ToInt64(value, inv))
                    Case "real" : w.Bytes(BitConverter.GetBytes(Convert.ToSingle(value, inv)))
                    Case "float" : w.Bytes(BitConverter.GetBytes(Convert.ToDouble(value, inv)))
                    Case "bit" : w.B(If(Convert.ToBoolean(value, inv), 1, 0))
                    Case Else
                        Dim d As Date = If(TypeOf value Is Date, CDate(value), Date.Parse(Convert.ToString(value, inv), inv))
                        Dim days As Integer = CInt((d.Date - New Date(1900, 1, 1)).TotalDays)
                        Dim time As Long = CLng(Math.Round(d.TimeOfDay.Ticks * 3 / 100000.0))
                        If time >= 25920000 Then days += 1 : time = 0
                        w.I32(days) : w.I32(CInt(time))
                End Select
            Case "decimal"
                If isNull Then w.B(0) : Return
                Dim length As Integer = DecimalLength(c.Precision)
                Dim d As Decimal = Math.Round(Convert.ToDecimal(value, inv), c.Scale, MidpointRounding.AwayFromZero)
                Dim magnitude As Byte() = New BigInteger(Math.Abs(d) * CDec(Math.Pow(10, c.Scale))).ToByteArray()
                Array.Resize(magnitude, length - 1)
                w.B(length) : w.B(If(d < 0, 0, 1)) : w.Bytes(magnitude)
            Case Else
                Dim bytes As Byte() = Nothing
                If Not isNull Then
                    Dim s As String = If(TypeOf value Is Date, SqlDatabase.FormatDate(CDate(value)), Convert.ToString(value, inv))
                    bytes = Encoding.Unicode.GetBytes(s)
                End If
                If c.Size < 0 Then ' NVARCHAR(MAX): partially length-prefixed
                    If isNull Then w.I64(-1) : Return
                    w.I64(bytes.Length)
                    If bytes.Length > 0 Then w.I32(bytes.Length) : w.Bytes(bytes)
                    w.I32(0)
                ElseIf isNull Then
                    w.U16(&HFFFF)
                Else
                    w.U16(bytes.Length) : w.Bytes(bytes)
                End If
        End Select
    End Sub

#End Region

End Class

Friend Class TdsWriter

    Friend ReadOnly Buf As New MemoryStream

    Friend Sub B(v As Integer)
        Buf.WriteByte(CByte(v And &HFF))
    End Sub

    Friend Sub U16(v As Integer)
        B(v) : B(v >> 8)
    End Sub

    Friend Sub I32(v As Integer)
        Bytes(BitConverter.GetBytes(v))
    End Sub

    Friend Sub I64(v As Long)
        Bytes(BitConverter.GetBytes(v))
    End Sub

    Friend Sub Bytes(b As Byte())
        Buf.Write(b, 0, b.Length)
    End Sub

    Friend Sub BVarChar(s As String)
        B(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub

    Friend Sub USVarChar(s As String)
        U16(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub

    Friend Sub Done(token As Integer, status As Integer, curCmd As Integer, count As Long)
        B(token) : U16(status) : U16(curCmd) : I64(count)
    End Sub

    Friend Sub EnvChange(type As Integer, newValue As String, oldValue As String)
        B(&HE3) : U16(3 + 2 * (newValue.Length + oldValue.Length))
        B(type) : BVarChar(newValue) : BVarChar(oldValue)
    End Sub

    Friend Sub EnvChangeBytes(type As Integer, newValue As Byte())
        B(&HE3) : U16(3 + newValue.Length)
        B(type) : B(newValue.Length) : Bytes(newValue) : B(0)
    End Sub

    Friend Sub ErrorToken(number As Integer, message As String, severity As Integer)
        Dim server As String = "STANDIN"
        B(&HAA) : U16(4 + 1 + 1 + 2 + 2 * message.Length + 1 + 2 * server.Length + 1 + 4)
        I32(number) : B(1) : B(severity)
        ' State, line number and server name are fixed here, whereas SQL Server reports the real
        ' line within the batch and its own name and state.
        USVarChar(message) : BVarChar(server) : B(0) : I32(1)
    End Sub

End Class

Friend Class TdsReader

    Private ReadOnly data As Byte()
    Friend Position As Integer

    Friend Sub New(data As Byte(), position As Integer)
        Me.data = data
        Me.Position = position
    End Sub

    Friend Function B() As Integer
        Position += 1
        Return data(Position - 1)
    End Function

    Friend Function U16() As Integer
        Position += 2
        Return BitConverter.ToUInt16(data, Position - 2)
    End Function

    Friend Function Take(count As Integer) As Byte()
        Dim result(count - 1) As Byte
        Buffer.BlockCopy(data, Position, result, 0, count)
        Position += count
        Return result
    End Function

    Friend Function Uni(chars As Integer) As String
        Return Encoding.Unicode.GetString(Take(chars * 2))
    End Function

    ' USHORT-length value; 0xFFFF is NULL.
    Friend Function UsBytes() As Byte()
        Dim length As Integer = U16()
        Return If(length = &HFFFF, Nothing, Take(length))
    End Function

    ' PLP value: ULONGLONG total length (all ones = NULL), then chunks ending with a zero length.
    Friend Function Plp() As Byte()
        Dim total As Long = BitConverter.ToInt64(Take(8), 0)
        If total = -1 Then Return Nothing
        Dim result As New MemoryStream
        Do
            Dim chunk As Integer = BitConverter.ToInt32(Take(4), 0)
            If chunk = 0 Then Exit Do
            result.Write(Take(chunk), 0, chunk)
        Loop
        Return result.ToArray()
    End Function

End Class
