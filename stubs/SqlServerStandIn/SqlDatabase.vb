' SqlServerStandIn (stand-in for SQL Server, used only for running and testing PC Trace here):
' the databases. Each database is one SQLite file in the data folder. Statements are handed to
' SQLite as they come, except the T-SQL forms SQLite lacks:
'   SET FMTONLY / NO_BROWSETABLE ON|OFF   session flags (schema-only results, browse information)
'   USE db, CREATE DATABASE "name" ...    switch to / create another SQLite file
'   CREATE TABLE [dbo].[T] (...)          [dbo]. dropped, IDENTITY (1, 1) becomes INTEGER PRIMARY KEY
'                                         AUTOINCREMENT, PRIMARY KEY CLUSTERED a plain primary key
'   ALTER TABLE T ADD c TYPE NULL         SQLite's ADD COLUMN
'   ALTER TABLE T ALTER COLUMN c TYPE ... the table is rebuilt with the new declared type
'   [dbo]. / dbo. prefixes, N'...' literals, SCOPE_IDENTITY() and @@IDENTITY (the session's last
'   identity value).
' SQLite keeps the declared type text of every column (PRAGMA table_info), and the result columns
' are typed from it, so the client sees int, real, nvarchar(n), decimal(p,s), datetime, bit as SQL
' Server would send them. Text columns compare case-insensitively (COLLATE NOCASE), as under the
' CI collation; datetime values are stored as 'yyyy-MM-dd HH:mm:ss.fff' text.
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Friend Class SqlFailure
    Inherits Exception

    Friend ReadOnly Number As Integer

    Friend Sub New(number As Integer, message As String)
        MyBase.New(message)
        Me.Number = number
    End Sub

End Class

Friend Class ColumnInfo
    Friend Name As String
    Friend Kind As String           ' int, bigint, real, float, bit, datetime, decimal, nvarchar
    Friend Size As Integer          ' nvarchar characters, -1 = MAX
    Friend Precision As Integer = 18
    Friend Scale As Integer
    Friend Nullable As Boolean = True
    Friend Identity As Boolean
    Friend Expression As Boolean
    Friend IsKey As Boolean
    Friend BaseTable As String = ""
    Friend BaseColumn As String = ""

    Friend Function Clone() As ColumnInfo
        Return DirectCast(MemberwiseClone(), ColumnInfo)
    End Function

    ' Sets Kind, Size, Precision and Scale from a declared type such as "NVARCHAR (36)".
    Friend Sub SetDeclaredType(declared As String)
        Dim m As Match = Regex.Match(declared, "^\s*(\w+)\s*(?:\(\s*(\w+)\s*(?:,\s*(\d+)\s*)?\))?")
        Dim size As String = m.Groups(2).Value
        Select Case m.Groups(1).Value.ToUpperInvariant()
            ' SMALLINT and TINYINT columns are reported as int here, while SQL Server sends them
            ' as smallint and tinyint.
            Case "INT", "INTEGER", "SMALLINT", "TINYINT" : Kind = "int"
            Case "BIGINT" : Kind = "bigint"
            Case "REAL" : Kind = "real"
            Case "FLOAT", "DOUBLE" : Kind = "float"
            Case "BIT" : Kind = "bit"
            ' DATE, DATETIME2 and SMALLDATETIME all come back as datetime here. SQL Server keeps
            ' them as separate types, each with its own range and precision.
            Case "DATETIME", "DATETIME2", "SMALLDATETIME", "DATE" : Kind = "datetime"
            Case "DECIMAL", "NUMERIC"
                Kind = "decimal"
                ' A precision above 38 is cut to 38 here, whereas SQL Server rejects such a
                ' declaration with an error.
                Precision = If(size = "", 18, Math.Min(38, Integer.Parse(size)))
                Scale = If(m.Groups(3).Value = "", 0, Integer.Parse(m.Groups(3).Value))
            ' VARCHAR, CHAR and NCHAR are all reported as nvarchar here. SQL Server keeps
            ' non-Unicode and fixed-length types distinct.
            Case "NVARCHAR", "VARCHAR", "NCHAR", "CHAR"
                Kind = "nvarchar"
                If size.Equals("MAX", StringComparison.OrdinalIgnoreCase) Then
                    Me.Size = -1
                Else
                    Me.Size = If(size = "", 1, Integer.Parse(size))
                    ' A length above 4000 becomes MAX here. SQL Server refuses nvarchar longer
                    ' than 4000 and accepts varchar up to 8000 before MAX is needed.
                    If Me.Size > 4000 Then Me.Size = -1
                End If
            ' Any other type name, such as uniqueidentifier, money or varbinary, is reported as
            ' nvarchar(max) here rather than as the type SQL Server would send.
            Case Else : Kind = "nvarchar" : Me.Size = -1
        End Select
    End Sub
End Class

Friend Class StatementResult
    Friend Columns As List(Of ColumnInfo)   ' Nothing: no result set
    Friend Rows As New List(Of Object())
    Friend CurCmd As Integer
    Friend Count As Long = -1               ' -1: no row count
    Friend NewDatabase As String
End Class

' The data folder: one SQLite file per database, opened once and shared by all sessions.
Friend Class DatabaseCatalog

    Friend ReadOnly DataDir As String
    Private ReadOnly databases As New Dictionary(Of String, SqlDatabase)(StringComparer.OrdinalIgnoreCase)

    Friend Sub New(dataDir As String)
        Me.DataDir = dataDir
        Directory.CreateDirectory(dataDir)
    End Sub

    Friend Function FileOf(name As String) As String
        ' Names that differ only in characters replaced by "_" share one file here: "a:b" and
        ' "a_b" both map to a_b.sqlite, while SQL Server keeps two databases.
        Return Path.Combine(DataDir, Regex.Replace(name, "[\\/:*?""<>|\x00-\x1f]", "_") & ".sqlite")
    End Function

    Friend Function Exists(name As String) As Boolean
        SyncLock databases
            Return databases.ContainsKey(name) OrElse File.Exists(FileOf(name))
        End SyncLock
    End Function

    Friend Function Open(name As String, create As Boolean) As SqlDatabase
        SyncLock databases
            Dim db As SqlDatabase = Nothing
            If databases.TryGetValue(name, db) Then Return db
            If Not create AndAlso Not File.Exists(FileOf(name)) Then
                Throw New SqlFailure(911, "Database '" & name & "' does not exist. Make sure that the name is entered correctly.")
            End If
            db = New SqlDatabase(Me, name, FileOf(name))
            databases(name) = db
            Return db
        End SyncLock
    End Function

End Class

Friend Class SqlDatabase

    Friend ReadOnly Name As String
    Private ReadOnly catalog As DatabaseCatalog
    Private ReadOnly connection As SqliteConnection
    ' Result-column descriptions by statement text, dropped whenever a table changes.
    Private ReadOnly described As New Dictionary(Of String, List(Of ColumnInfo))

    Private Const NamePattern As String = "(?:\[[^\]]+\]|""[^""]+""|[\w@#$]+)"
    Private Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

    Friend Sub New(catalog As DatabaseCatalog, name As String, file As String)
        Me.catalog = catalog
        Me.Name = name
        connection = New SqliteConnection("Data Source=" & file & ";Version=3")
        connection.Open()
        NonQuery("PRAGMA journal_mode=WAL")
        NonQuery("PRAGMA synchronous=NORMAL")
    End Sub

    Friend Shared Function FormatDate(value As Date) As String
        ' Milliseconds are kept exactly here. SQL Server's datetime rounds them to steps of .000,
        ' .003 or .007 seconds.
        Return value.ToString("yyyy-MM-dd HH:mm:ss.fff", Inv)
    End Function

    Private Function NonQuery(sql As String) As Integer
        Using cmd As New SqliteCommand(sql, connection)
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    Private Function Scalar(sql As String) As Object
        Using cmd As New SqliteCommand(sql, connection)
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Private Shared Function Unquote(name As String) As String
        name = name.Trim()
        If name.Length >= 2 AndAlso (name(0) = "["c OrElse name(0) = """"c) Then name = name.Substring(1, name.Length - 2)
        Return name
    End Function

    ' Last part of a possibly qualified name: [dbo].[Products] -> Products
    Private Shared Function TableName(qualified As String) As String
        Dim parts = Regex.Matches(qualified, NamePattern)
        Return Unquote(parts(parts.Count - 1).Value)
    End Function

#Region "Statements"

    ' Runs one statement for a session; Nothing when the statement sends nothing back (SET).
    Friend Function Execute(session As TdsSession, statement As String, values As Dictionary(Of String, Object)) As StatementResult
        SyncLock Me
            Try
                Return Dispatch(session, statement.Trim(), values)
            Catch ex As SqliteException
                Throw Translate(ex, statement)
            End Try
        End SyncLock
    End Function

    Private Function Dispatch(session As TdsSession, s As String, values As Dictionary(Of String, Object)) As StatementResult
        Dim m As Match = Regex.Match(s, "^SET\s+(\w+)\s+(ON|OFF)$", RegexOptions.IgnoreCase)
        If m.Success Then
            Dim onValue As Boolean = m.Groups(2).Value.ToUpperInvariant() = "ON"
            Select Case m.Groups(1).Value.ToUpperInvariant()
                Case "FMTONLY" : session.FmtOnly = onValue
                Case "NO_BROWSETABLE" : session.BrowseInfo = onValue
            End Select
            Return Nothing
        End If
        ' Any other SET option is accepted and ignored here. SQL Server would apply it (NOCOUNT,
        ' DATEFORMAT and the like) or reject an unknown one.
        If Regex.IsMatch(s, "^SET\s", RegexOptions.IgnoreCase) Then Return Nothing

        m = Regex.Match(s, "^USE\s+(" & NamePattern & ")$", RegexOptions.IgnoreCase)
        If m.Success Then
            Dim target As String = Unquote(m.Groups(1).Value)
            catalog.Open(target, False)
            Return New StatementResult With {.NewDatabase = target}
        End If

        Dim keyword As String = Regex.Match(s, "^\w+").Value.ToUpperInvariant()
        Dim isDdl As Boolean = keyword = "CREATE" OrElse keyword = "ALTER" OrElse keyword = "DROP"
        If session.FmtOnly AndAlso keyword <> "SELECT" Then Return New StatementResult

        If isDdl Then described.Clear()
        m = Regex.Match(s, "^CREATE\s+DATABASE\s+(" & NamePattern & ")", RegexOptions.IgnoreCase)
        If m.Success Then
            Dim dbName As String = Unquote(m.Groups(1).Value).Replace("""""", """")
            If catalog.Exists(dbName) Then Throw New SqlFailure(1801, "Database '" & dbName & "' already exists. Choose a different database name.")
            catalog.Open(dbName, True)
            Return New StatementResult
        End If
        m = Regex.Match(s, "^CREATE\s+TABLE\s+(" & NamePattern & "(?:\s*\.\s*" & NamePattern & ")*)\s*\((.*)\)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        If m.Success Then
            Dim table As String = TableName(m.Groups(1).Value)
            NonQuery(CreateTableSql(table, ParseTableBody(m.Groups(2).Value)))
            Return New StatementResult
        End If
        m = Regex.Match(s, "^ALTER\s+TABLE\s+(" & NamePattern & "(?:\s*\.\s*" & NamePattern & ")*)\s+(ADD|ALTER\s+COLUMN)\s+(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        If m.Success Then
            Dim table As String = TableName(m.Groups(1).Value)
            If m.Groups(2).Value.ToUpperInvariant() = "ADD" Then
                For Each item In SqlText.SplitTopLevel(m.Groups(3).Value)
                    NonQuery("ALTER TABLE [" & table & "] ADD COLUMN " & ColumnSql(ParseColumn(item), False))
                Next
            Else
                AlterColumn(table, ParseColumn(m.Groups(3).Value))
            End If
            Return New StatementResult
        End If

        Dim sql As String = SqlText.Rewrite(s)
        Using cmd As New SqliteCommand(sql, connection)
            For Each p In SqlText.ParameterNames(sql)
                Dim value As Object = Nothing
                ' SCOPE_IDENTITY() and @@IDENTITY both read this one session value here. In SQL
                ' Server, @@IDENTITY also reflects identity values produced by triggers in other
                ' scopes.
                If p = "@__identity" Then
                    value = session.LastIdentity
                ElseIf Not values.TryGetValue(p, value) Then
                    Continue For
                End If
                cmd.Parameters.Add(New SqliteParameter(p, value))
            Next
            If keyword = "SELECT" OrElse keyword = "WITH" Then Return Query(session, cmd, sql)
            Dim count As Integer = cmd.ExecuteNonQuery()
            Dim result As New StatementResult With {.Count = count}
            Select Case keyword
                Case "INSERT"
                    result.CurCmd = &HC3
                    Dim target As String = TableName(Regex.Match(sql, "^INSERT\s+(?:INTO\s+)?(" & NamePattern & ")", RegexOptions.IgnoreCase).Groups(1).Value)
                    If count > 0 AndAlso IsIdentityTable(target) Then session.LastIdentity = Scalar("SELECT last_insert_rowid()")
                Case "UPDATE" : result.CurCmd = &HC5
                Case "DELETE" : result.CurCmd = &HC4
                Case Else : result.Count = -1
            End Select
            Return result
        End Using
    End Function

    Private Function Query(session As TdsSession, cmd As SqliteCommand, sql As String) As StatementResult
        Dim result As New StatementResult With {.CurCmd = &HC1, .Columns = New List(Of ColumnInfo)}
        Using reader As SqliteDataReader = cmd.ExecuteReader()
            Dim template As List(Of ColumnInfo) = Nothing
            If Not described.TryGetValue(sql, template) Then
                template = Describe(reader)
                described(sql) = template
            End If
            For Each c In template
                result.Columns.Add(c.Clone())
            Next
            If Not session.FmtOnly Then
                While reader.Read()
                    Dim row(reader.FieldCount - 1) As Object
                    reader.GetValues(row)
                    result.Rows.Add(row)
                End While
            End If
        End Using
        ' Expression columns carry no declared type: take it from the expression and the values.
        Dim items As List(Of String) = SqlText.SelectItems(sql)
        For i As Integer = 0 To result.Columns.Count - 1
            Dim c As ColumnInfo = result.Columns(i)
            If c.Kind IsNot Nothing Then Continue For
            Dim item As String = If(items.Count = result.Columns.Count, items(i), "")
            Dim kinds As New HashSet(Of String)
            Dim longest As Integer = 0
            For Each row In result.Rows
                Dim v As Object = row(i)
                If TypeOf v Is Long OrElse TypeOf v Is Integer Then
                    kinds.Add(If(CLng(v) > Integer.MaxValue OrElse CLng(v) < Integer.MinValue, "bigint", "int"))
                ElseIf TypeOf v Is Double OrElse TypeOf v Is Single Then
                    kinds.Add("float")
                ElseIf TypeOf v Is String Then
                    kinds.Add("nvarchar") : longest = Math.Max(longest, CStr(v).Length)
                End If
            Next
            If kinds.Contains("nvarchar") Then
                c.Kind = "nvarchar" : c.Size = If(longest > 4000, -1, 4000)
            ElseIf kinds.Count = 0 OrElse kinds.Contains("float") OrElse Regex.IsMatch(item, "^\s*(SUM|AVG|TOTAL)\s*\(", RegexOptions.IgnoreCase) Then
                ' Without values, or for SUM (whose real or decimal values SQLite may give back as
                ' integers), float keeps later fractional values from being cut by a DataTable
                ' column first typed from this result.
                c.Kind = "float"
            ElseIf kinds.Contains("bigint") Then
                c.Kind = "bigint"
            Else
                c.Kind = "int"
            End If
        Next
        result.Count = result.Rows.Count
        Return result
    End Function

    ' Name, declared type, nullability, identity, key and base table/column of each result column.
    Private Function Describe(reader As SqliteDataReader) As List(Of ColumnInfo)
        Dim columns As New List(Of ColumnInfo)
        Dim schema As DataTable = Nothing
        Try
            schema = reader.GetSchemaTable()
        Catch
        End Try
        For i As Integer = 0 To reader.FieldCount - 1
            Dim c As New ColumnInfo With {.Name = reader.GetName(i)}
            Dim declared As String = reader.GetDataTypeName(i)
            If declared <> "" Then c.SetDeclaredType(declared)
            If schema IsNot Nothing AndAlso i < schema.Rows.Count Then
                Dim row As DataRow = schema.Rows(i)
                c.BaseTable = row("BaseTableName").ToString()
                c.BaseColumn = row("BaseColumnName").ToString()
                c.Expression = c.BaseTable = ""
                If Not c.Expression Then
                    c.Nullable = Not row("AllowDBNull").Equals(False)
                    c.IsKey = row("IsKey").Equals(True)
                    c.Identity = c.IsKey AndAlso row("IsAutoIncrement").Equals(True)
                End If
            End If
            columns.Add(c)
        Next
        Return columns
    End Function

    Private Function IsIdentityTable(table As String) As Boolean
        Dim sql As Object = Scalar("SELECT sql FROM sqlite_master WHERE type = 'table' AND name = '" & table.Replace("'", "''") & "' COLLATE NOCASE")
        Return sql IsNot Nothing AndAlso sql.ToString().ToUpperInvariant().Contains("AUTOINCREMENT")
    End Function

    ' SQLite's messages turned into the SQL Server errors the client code may look for.
    Private Shared Function Translate(ex As SqliteException, statement As String) As SqlFailure
        Dim message As String = ex.Message.Replace("SQLite error", "").Replace("__standin_rebuild", "").Trim()
        Dim m As Match = Regex.Match(message, "no such table: (?:\w+\.)?(.+)$")
        If m.Success Then
            If Regex.IsMatch(statement, "^\s*DROP\s+TABLE", RegexOptions.IgnoreCase) Then
                Return New SqlFailure(3701, "Cannot drop the table '" & m.Groups(1).Value & "', because it does not exist or you do not have permission.")
            End If
            Return New SqlFailure(208, "Invalid object name '" & m.Groups(1).Value & "'.")
        End If
        m = Regex.Match(message, "table \[?""?(\w+)\]?""? already exists")
        If m.Success Then Return New SqlFailure(2714, "There is already an object named '" & m.Groups(1).Value & "' in the database.")
        m = Regex.Match(message, "no such column: (.+)$")
        If m.Success Then Return New SqlFailure(207, "Invalid column name '" & m.Groups(1).Value & "'.")
        m = Regex.Match(message, "UNIQUE constraint failed: (\w+)\.(\w+)")
        ' Every UNIQUE failure is reported here as error 2627 on a constraint named PK_<table>,
        ' unique indexes included. SQL Server names the actual constraint and uses 2601 for a
        ' unique index.
        If m.Success Then Return New SqlFailure(2627, "Violation of PRIMARY KEY constraint 'PK_" & m.Groups(1).Value & "'. Cannot insert duplicate key in object 'dbo." & m.Groups(1).Value & "'.")
        m = Regex.Match(message, "NOT NULL constraint failed: (\w+)\.(\w+)")
        If m.Success Then Return New SqlFailure(515, "Cannot insert the value NULL into column '" & m.Groups(2).Value & "', table '" & m.Groups(1).Value & "'; column does not allow nulls.")
        m = Regex.Match(message, "duplicate column name: (\w+)")
        If m.Success Then Return New SqlFailure(2705, "Column names in each table must be unique. Column name '" & m.Groups(1).Value & "' is specified more than once.")
        m = Regex.Match(message, "near ""(.*)"": syntax error")
        If m.Success Then Return New SqlFailure(102, "Incorrect syntax near '" & m.Groups(1).Value & "'.")
        If message.Contains("Insufficient parameters") Then Return New SqlFailure(137, "Must declare the scalar variable (a parameter of the statement was not supplied).")
        ' Any SQLite error not matched above gets number 50000, the user-defined number in SQL
        ' Server, where the real server would raise its own specific error.
        Return New SqlFailure(50000, message)
    End Function

#End Region

#Region "Tables"

    Private Class ColumnDef
        Friend Name As String
        Friend Type As String
        Friend NotNull As Boolean
        Friend Identity As Boolean
        Friend PrimaryKey As Boolean
    End Class

    Private Class TableDef
        Friend Columns As New List(Of ColumnDef)
        Friend Key As New List(Of String)
    End Class

    Private Shared Function ParseTableBody(body As String) As TableDef
        Dim table As New TableDef
        For Each item In SqlText.SplitTopLevel(body)
            Dim m As Match = Regex.Match(item, "^\s*(?:CONSTRAINT\s+" & NamePattern & "\s+)?PRIMARY\s+KEY\s*(?:(?:NON)?CLUSTERED\s*)?\((.*)\)\s*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If m.Success Then
                For Each part In SqlText.SplitTopLevel(m.Groups(1).Value)
                    table.Key.Add(Unquote(Regex.Replace(part, "\s+(ASC|DESC)\s*$", "", RegexOptions.IgnoreCase)))
                Next
            ElseIf Regex.IsMatch(item, "^\s*CONSTRAINT\s", RegexOptions.IgnoreCase) Then
                ' Named UNIQUE, FOREIGN KEY, CHECK and DEFAULT table constraints are refused here,
                ' though SQL Server accepts them.
                Throw New SqlFailure(50000, "The stand-in supports only PRIMARY KEY table constraints: " & item.Trim())
            Else
                Dim c As ColumnDef = ParseColumn(item)
                table.Columns.Add(c)
                If c.PrimaryKey Then table.Key.Add(c.Name)
            End If
        Next
        Return table
    End Function

    ' [Name] TYPE [(n[, s])] [IDENTITY (seed, step)] [NULL | NOT NULL] [PRIMARY KEY [CLUSTERED]]
    Private Shared Function ParseColumn(item As String) As ColumnDef
        Dim m As Match = Regex.Match(item.Trim(), "^(" & NamePattern & ")\s+(\w+(?:\s*\([^)]*\))?)(.*)$", RegexOptions.Singleline)
        If Not m.Success Then Throw New SqlFailure(102, "Incorrect syntax near '" & item.Trim() & "'.")
        Dim rest As String = m.Groups(3).Value
        ' SQLite takes only numbers as type arguments: (MAX) is kept as the largest size.
        Dim type As String = Regex.Replace(m.Groups(2).Value.Trim(), "\(\s*MAX\s*\)", "(2147483647)", RegexOptions.IgnoreCase)
        Dim c As New ColumnDef With {.Name = Unquote(m.Groups(1).Value), .Type = type}
        c.Identity = Regex.IsMatch(rest, "\bIDENTITY\b", RegexOptions.IgnoreCase)
        c.NotNull = Regex.IsMatch(rest, "\bNOT\s+NULL\b", RegexOptions.IgnoreCase)
        c.PrimaryKey = Regex.IsMatch(rest, "\bPRIMARY\s+KEY\b", RegexOptions.IgnoreCase)
        ' The IDENTITY seed and increment are dropped, so numbering here always starts at 1 and
        ' steps by 1. SQL Server honours IDENTITY (100, 5).
        rest = Regex.Replace(rest, "\bIDENTITY\s*(\(\s*\d+\s*,\s*\d+\s*\))?|\bNOT\s+NULL\b|\bNULL\b|\bPRIMARY\s+KEY\b|\b(NON)?CLUSTERED\b", "", RegexOptions.IgnoreCase).Trim()
        ' DEFAULT, CHECK, UNIQUE, COLLATE and other column options end here with error 50000,
        ' while SQL Server accepts them.
        If rest <> "" Then Throw New SqlFailure(50000, "The stand-in does not support the column option '" & rest & "'.")
        Return c
    End Function

    ' The column as SQLite should declare it. The declared type text stays as given (SQLite keeps
    ' it for PRAGMA table_info), except that a single INT key becomes INTEGER so that it is the
    ' rowid: rows then come back in key order, as from SQL Server's clustered index.
    Private Shared Function ColumnSql(c As ColumnDef, isRowid As Boolean) As String
        Dim sql As String = "[" & c.Name & "] "
        ' An identity column always becomes the primary key here, and CreateTableSql then leaves
        ' out any other PRIMARY KEY the statement named. SQL Server lets an identity column sit
        ' outside the key.
        If c.Identity Then Return sql & "INTEGER PRIMARY KEY AUTOINCREMENT NOT NULL"
        sql &= If(isRowid, "INTEGER", c.Type)
        ' SQLite's NOCASE folds only ASCII letters, so "É" and "é" still differ here, while a SQL
        ' Server case-insensitive collation treats them as equal.
        If Regex.IsMatch(c.Type, "CHAR|TEXT", RegexOptions.IgnoreCase) Then sql &= " COLLATE NOCASE"
        Return sql & If(c.NotNull, " NOT NULL", " NULL")
    End Function

    Private Shared Function CreateTableSql(name As String, table As TableDef) As String
        Dim parts As New List(Of String)
        Dim hasIdentity As Boolean = table.Columns.Exists(Function(c) c.Identity)
        For Each c In table.Columns
            Dim isRowid As Boolean = table.Key.Count = 1 AndAlso c.Name.Equals(table.Key(0), StringComparison.OrdinalIgnoreCase) AndAlso
                                     Regex.IsMatch(c.Type, "^INT(EGER)?$", RegexOptions.IgnoreCase)
            parts.Add(ColumnSql(c, isRowid))
        Next
        If table.Key.Count > 0 AndAlso Not hasIdentity Then
            parts.Add("PRIMARY KEY (" & String.Join(", ", table.Key.ConvertAll(Function(k) "[" & k & "]")) & ")")
        End If
        Return "CREATE TABLE [" & name & "] (" & String.Join(", ", parts) & ")"
    End Function

    ' SQLite cannot change a column's type: the table is built again with the new declaration and
    ' its rows copied over (kept as is when type and nullability are already those asked for).
    Private Sub AlterColumn(table As String, changed As ColumnDef)
        Dim def As New TableDef
        Dim keyOrder As New SortedList(Of Integer, String)
        Using cmd As New SqliteCommand("PRAGMA table_info([" & table & "])", connection)
            Using r = cmd.ExecuteReader()
                While r.Read()
                    Dim c As New ColumnDef With {.Name = r.GetString(1), .Type = r.GetString(2), .NotNull = r.GetInt32(3) <> 0}
                    If r.GetInt32(5) > 0 Then keyOrder.Add(r.GetInt32(5), c.Name)
                    def.Columns.Add(c)
                End While
            End Using
        End Using
        If def.Columns.Count = 0 Then Throw New SqlFailure(4902, "Cannot find the object """ & table & """ because it does not exist or you do not have permissions.")
        def.Key.AddRange(keyOrder.Values)
        Dim target As ColumnDef = def.Columns.Find(Function(c) c.Name.Equals(changed.Name, StringComparison.OrdinalIgnoreCase))
        If target Is Nothing Then Throw New SqlFailure(4924, "ALTER TABLE ALTER COLUMN failed because column '" & changed.Name & "' does not exist in table '" & table & "'.")
        If Regex.Replace(target.Type, "\s", "").Equals(Regex.Replace(changed.Type, "\s", ""), StringComparison.OrdinalIgnoreCase) AndAlso
           target.NotNull = changed.NotNull Then Return
        target.Type = changed.Type
        target.NotNull = changed.NotNull
        Dim identity As Boolean = IsIdentityTable(table)
        If identity AndAlso def.Key.Count = 1 Then def.Columns.Find(Function(c) c.Name = def.Key(0)).Identity = True
        Dim sequence As Object = If(identity, Scalar("SELECT seq FROM sqlite_sequence WHERE name = '" & table.Replace("'", "''") & "'"), Nothing)
        Dim temporary As String = table & "__standin_rebuild"
        NonQuery("BEGIN")
        Try
            NonQuery(CreateTableSql(temporary, def))
            NonQuery("INSERT INTO [" & temporary & "] SELECT * FROM [" & table & "]")
            NonQuery("DROP TABLE [" & table & "]")
            NonQuery("ALTER TABLE [" & temporary & "] RENAME TO [" & table & "]")
            If sequence IsNot Nothing AndAlso Not TypeOf sequence Is DBNull Then
                Dim quoted As String = "'" & table.Replace("'", "''") & "'"
                NonQuery("DELETE FROM sqlite_sequence WHERE name = " & quoted)
                NonQuery("INSERT INTO sqlite_sequence (name, seq) VALUES (" & quoted & ", " & Convert.ToInt64(sequence, Inv) & ")")
            End If
            NonQuery("COMMIT")
        Catch
            NonQuery("ROLLBACK")
            Throw
        End Try
    End Sub

#End Region

End Class

' Text handling that must skip string literals, quoted names and comments.
Friend Module SqlText

    ' For each character: 0 code, 1 string literal, 2 quoted name, 3 comment.
    Private Function Classify(s As String) As Byte()
        Dim kind(s.Length - 1) As Byte
        Dim i As Integer = 0
        While i < s.Length
            Dim ch As Char = s(i)
            Dim closing As String = Nothing
            Dim k As Byte = 0
            If ch = "'"c Then
                closing = "'" : k = 1
            ElseIf ch = "["c Then
                closing = "]" : k = 2
            ElseIf ch = """"c Then
                closing = """" : k = 2
            ElseIf ch = "-"c AndAlso i + 1 < s.Length AndAlso s(i + 1) = "-"c Then
                closing = vbLf : k = 3
            ElseIf ch = "/"c AndAlso i + 1 < s.Length AndAlso s(i + 1) = "*"c Then
                closing = "*/" : k = 3
            End If
            If closing Is Nothing Then i += 1 : Continue While
            Dim j As Integer = s.IndexOf(closing, i + 1, StringComparison.Ordinal)
            ' A doubled quote inside a literal or quoted name is part of it.
            While j >= 0 AndAlso k <> 3 AndAlso j + 1 < s.Length AndAlso s.Substring(j + 1, 1) = closing
                j = s.IndexOf(closing, j + 2, StringComparison.Ordinal)
            End While
            Dim endAt As Integer = If(j < 0, s.Length, j + closing.Length)
            For p As Integer = i To endAt - 1
                kind(p) = k
            Next
            i = endAt
        End While
        Return kind
    End Function

    ' Parenthesis depth of every code character.
    Private Function Depths(s As String, kind As Byte()) As Integer()
        Dim depth(s.Length - 1) As Integer
        Dim d As Integer = 0
        For i As Integer = 0 To s.Length - 1
            If kind(i) = 0 AndAlso s(i) = ")"c Then d -= 1
            depth(i) = d
            If kind(i) = 0 AndAlso s(i) = "("c Then d += 1
        Next
        Return depth
    End Function

    Friend Function SplitStatements(text As String) As List(Of String)
        ' KeyInfo and SchemaOnly commands arrive wrapped as
        ' " SET FMTONLY OFF; SET NO_BROWSETABLE ON;<sql> SET NO_BROWSETABLE OFF;" with no ";" after <sql>.
        text = Regex.Replace(text, "(?<=\S)\s+(?=SET\s+(FMTONLY|NO_BROWSETABLE)\s+(ON|OFF)\b)", ";", RegexOptions.IgnoreCase)
        Dim kind As Byte() = Classify(text)
        Dim result As New List(Of String)
        Dim start As Integer = 0
        For i As Integer = 0 To text.Length
            If i = text.Length OrElse (kind(i) = 0 AndAlso text(i) = ";"c) Then
                Dim statement As String = text.Substring(start, i - start).Trim()
                If statement <> "" Then result.Add(statement)
                start = i + 1
            End If
        Next
        Return result
    End Function

    Friend Function SplitTopLevel(text As String) As List(Of String)
        Dim kind As Byte() = Classify(text)
        Dim depth As Integer() = Depths(text, kind)
        Dim result As New List(Of String)
        Dim start As Integer = 0
        For i As Integer = 0 To text.Length
            If i = text.Length OrElse (kind(i) = 0 AndAlso depth(i) = 0 AndAlso text(i) = ","c) Then
                If text.Substring(start, i - start).Trim() <> "" Then result.Add(text.Substring(start, i - start).Trim())
                start = i + 1
            End If
        Next
        Return result
    End Function

    ' The items of the outermost select list (empty when there is none).
    Friend Function SelectItems(sql As String) As List(Of String)
        Dim kind As Byte() = Classify(sql)
        Dim depth As Integer() = Depths(sql, kind)
        Dim blanked As Char() = sql.ToCharArray()
        For i As Integer = 0 To sql.Length - 1
            If kind(i) <> 0 OrElse depth(i) <> 0 Then blanked(i) = " "c
        Next
        Dim m As Match = Regex.Match(New String(blanked), "^\s*SELECT\s+(?:DISTINCT\s+|ALL\s+)?(.*?)(?:\bFROM\b|$)", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        If Not m.Success Then Return New List(Of String)
        Return SplitTopLevel(sql.Substring(m.Groups(1).Index, m.Groups(1).Length))
    End Function

    ' Rewrites the T-SQL forms SQLite lacks, outside literals and comments.
    Friend Function Rewrite(sql As String) As String
        Dim kind As Byte() = Classify(sql)
        Return Regex.Replace(sql, "\[dbo\]\s*\.\s*|(?<![\w\]])dbo\s*\.\s*|SCOPE_IDENTITY\s*\(\s*\)|@@IDENTITY\b|(?<![\w@#$])[Nn](?=')|@\w+",
            Function(m)
                If kind(m.Index) = 1 OrElse kind(m.Index) = 3 Then Return m.Value
                Dim v As String = m.Value.ToUpperInvariant()
                If v.StartsWith("SCOPE_IDENTITY") OrElse v = "@@IDENTITY" Then Return "@__identity"
                If v.StartsWith("@") Then Return m.Value.ToLowerInvariant() ' T-SQL names are case-insensitive
                Return ""
            End Function, RegexOptions.IgnoreCase)
    End Function

    Friend Function ParameterNames(sql As String) As HashSet(Of String)
        Dim kind As Byte() = Classify(sql)
        Dim names As New HashSet(Of String)
        For Each m As Match In Regex.Matches(sql, "(?<!@)@\w+")
            If kind(m.Index) = 0 Then names.Add(m.Value)
        Next
        Return names
    End Function

End Module
